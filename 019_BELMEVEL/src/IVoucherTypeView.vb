''' <summary>
''' The master view of voucher types; it makes new IVoucherType instances.
''' </summary>
Public Interface IVoucherTypeView
    Inherits IBaseMasterView
    Function CreateVoucherType() As IVoucherType
End Interface
