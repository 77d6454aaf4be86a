''' <summary>The company's currencies read from tblCurrency.</summary>
Public Class CurrencyRateService
    Implements ICurrencyRateService

    ''' <summary>
    ''' Returns only the ID and name columns, ordered by SortOrder, which Currency.Save fills with 0
    ''' when unset.
    ''' </summary>
    Public Function GetCurrency() As DataTable Implements ICurrencyRateService.GetCurrency
        Return GetDataTable("SELECT Currency_ID, Currency_Name FROM tblCurrency ORDER BY SortOrder")
    End Function
End Class
