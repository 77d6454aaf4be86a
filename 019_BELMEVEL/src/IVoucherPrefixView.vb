''' <summary>
''' Child view of the IVoucherPrefix rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherPrefixView
    Inherits IBaseChildView
End Interface
