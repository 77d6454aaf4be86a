Namespace CurrencyLayerDesc
    ''' <summary>
    ''' Reads a currency's exchange rates in force on a date (GETCURRENCY), for the currency parser.
    ''' </summary>
    Public Class ReadCurrency
        ''' <summary>The standard rate read by the last GETCURRENCY.</summary>
        Public Property STANDARD_RATE As Decimal

        ''' <summary>
        ''' Reads the standard rate of the currency in force on dtDate (the latest given on or before
        ''' it) into STANDARD_RATE; False when the currency has none.
        ''' </summary>
        Public Function GETCURRENCY(ByVal currencyID As Integer, ByVal dtDate As Date) As Boolean
            Dim rate As Object = New DBMisc().ExecuteQueryReturnField("SELECT TOP 1 Rate FROM tblCurrencyExchangeRate WHERE Currency_ID = @p0 AND Type_Of_Rate = @p1 AND Exchange_Date <= @p2 ORDER BY Exchange_Date DESC", _
                currencyID, CInt(eTypeOfCurrencyRate.StandardRate), dtDate)
            If rate Is Nothing OrElse IsDBNull(rate) Then Return False
            STANDARD_RATE = CDec(rate)
            Return True
        End Function
    End Class
End Namespace
