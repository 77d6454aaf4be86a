''' <summary>
''' A view that makes new IVoucher instances and, unlike the other views shown, inherits no base
''' view.
''' </summary>
Public Interface IVoucherView
    Function CreateVoucher() As IVoucher
End Interface
