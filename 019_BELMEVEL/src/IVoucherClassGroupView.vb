''' <summary>
''' Child view of the IVoucherClassGroup rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherClassGroupView
    Inherits IBaseChildView
End Interface
