''' <summary>A saved voucher of a journal, by its number (the commission journal numbers the next one from them).</summary>
Public Class LedgerPosting
    Public Property VoucherNo As Integer
End Class
