''' <summary>
''' The signed-in user's session (objclsUser): the office the user works for and the exchange rates
''' the currency parsers read (tblCurrency, tblCurrencyExchangeRate).
''' </summary>
Public Class clsUser

    ''' <summary>The office of the user (the OFC_ID the exchange rates are kept under).</summary>
    Public Class Official
        Public Property OfficeID As Integer
    End Class

    Private ReadOnly m_official As New Official

    Public Function GetobjOfficial() As Official
        Return m_official
    End Function

    ''' <summary>
    ''' The currencies (Currency_ID, Currency_Name, Currency_NameVariation) with the standard rate
    ''' (Rate) in force on dtExchangeDate: the latest one given on or before it, NULL when none.
    ''' </summary>
    Public Function GetCurrentExchangeRate(ByVal dtExchangeDate As DateTime) As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT c.Currency_ID, c.Currency_Name, c.Currency_NameVariation, " & _
            "(SELECT TOP 1 r.Rate FROM tblCurrencyExchangeRate r WHERE r.Currency_ID = c.Currency_ID AND r.Type_Of_Rate = @p0 AND r.Exchange_Date <= @p1 ORDER BY r.Exchange_Date DESC) AS Rate " & _
            "FROM tblCurrency c ORDER BY c.SortOrder", CInt(eTypeOfCurrencyRate.StandardRate), dtExchangeDate)
    End Function

    ''' <summary>The standard rate of a currency in force on dtExchangeDate (0 when none is given).</summary>
    Public Function GetCurrencyExchangeRate(ByVal currencyID As Integer, ByVal dtExchangeDate As DateTime) As Decimal
        Dim rate As Object = New DBMisc().ExecuteQueryReturnField("SELECT TOP 1 Rate FROM tblCurrencyExchangeRate WHERE Currency_ID = @p0 AND Type_Of_Rate = @p1 AND Exchange_Date <= @p2 ORDER BY Exchange_Date DESC", _
            currencyID, CInt(eTypeOfCurrencyRate.StandardRate), dtExchangeDate)
        If rate Is Nothing OrElse IsDBNull(rate) Then Return 0D
        Return CDec(rate)
    End Function
End Class
