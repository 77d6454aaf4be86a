''' <summary>
''' Child view of the IVoucherSuffix rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherSuffixView
    Inherits IBaseChildView
End Interface
