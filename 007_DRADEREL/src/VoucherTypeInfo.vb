''' <summary>
''' The voucher type of a voucher as the entry screens read it: the first date a voucher of the
''' type may carry (the date controls keep the entered date on or after it).
''' </summary>
<Serializable()> Public Class VoucherTypeInfo
    Public Property ID As Integer
    Public Property Name As String
    Public Property ApplicableFrom As Date
End Class
