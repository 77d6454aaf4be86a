''' <summary>
''' The child view of voucher classes; it makes new IVoucherClass instances.
''' </summary>
Public Interface IVoucherClassView
    Inherits IBaseChildView
    Function CreateVoucherClass() As IVoucherClass
End Interface
