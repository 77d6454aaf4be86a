Imports BELMEVEL

''' <summary>
''' The view of a voucher type: it makes new vouchers of its kind (019 IVoucherView). A voucher
''' keeps the view it was made from (Voucher.View).
''' </summary>
<Serializable()> Public Class VoucherView
    Implements IVoucherView

    Public Overridable Function CreateVoucher() As IVoucher Implements IVoucherView.CreateVoucher
        Return New Voucher(Me)
    End Function

End Class
