''' <summary>The currencies of the company, for currency lists (ServiceManager.GetService).</summary>
Public Interface ICurrencyRateService
    ''' <summary>The currencies: Currency_ID, then Currency_Name, in their list order.</summary>
    Function GetCurrency() As DataTable
End Interface
