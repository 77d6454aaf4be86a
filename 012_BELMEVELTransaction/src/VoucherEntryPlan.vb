''' <summary>Guess: the years a voucher of a type may be dated in: the financial year of the date (April to March) and the next.</summary>
Public Class VoucherEntryPlan
    Public Function GetFYMinYear(ByVal voucherTypeAbbr As String, ByVal voucherDate As Date) As Integer
        Return If(voucherDate.Month >= 4, voucherDate.Year, voucherDate.Year - 1)
    End Function

    Public Function GetFYMaxYear(ByVal voucherTypeAbbr As String, ByVal voucherDate As Date) As Integer
        Return GetFYMinYear(voucherTypeAbbr, voucherDate) + 1
    End Function
End Class
