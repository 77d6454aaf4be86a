''' <summary>
''' The voucher class an inventory allocation is entered under (the stock journal's class list).
''' </summary>
<Serializable()> Public Class VoucherClassInfo
    Public Property ClassID As Integer
    Public Property ClassName As String
    Public Property PostVoucherClassWise As ePostVoucherClassWise
End Class
