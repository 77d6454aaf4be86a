''' <summary>
''' Child view of the IVoucherRestartNumbering rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherRestartNumberingView
    Inherits IBaseChildView
End Interface
