''' <summary>
''' Amount helpers of the data builders.
''' </summary>
Public NotInheritable Class ReportUtil
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The value, given in currency, in the base currency (through the currency's latest
    ''' exchange rate on the open company's database) divided by the scale
    ''' multiplier. A value already in the base currency (or with no currency) is only scaled.
    ''' </summary>
    Public Shared Function CurrencyMultiplier(ByVal value As Decimal, ByVal currency As Object, ByVal baseCurrency As String, ByVal connectionString As String, ByVal multiplier As Decimal) As Decimal
        Dim rate As Decimal = 1D
        Dim name As String = If(currency Is Nothing, "", currency.ToString())
        If name <> "" AndAlso name <> baseCurrency Then
            Dim rateValue As Object = New DBMisc().ExecuteQueryReturnField("SELECT TOP 1 r.Rate FROM tblCurrencyExchangeRate r INNER JOIN tblCurrency c ON c.Currency_ID = r.Currency_ID WHERE c.sCurrencyCode = @p0 OR CAST(c.Currency_ID AS nvarchar(20)) = @p0 ORDER BY r.Exchange_Date DESC", name)
            If rateValue IsNot Nothing Then rate = GetDBCur(rateValue)
        End If
        Return value * rate / multiplier
    End Function
End Class
