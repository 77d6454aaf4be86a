''' <summary>Event data of a voucher screen's transaction: the voucher's ID and number.</summary>
Public Class TransactionEventArgs
    Inherits EventArgs
    Public Property VouchersID As Integer
    Public Property VoucherNumber As String
End Class
