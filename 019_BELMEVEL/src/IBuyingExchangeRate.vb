''' <summary>
''' Child row that records a currency's buying rate on a given date, with the currency given as a
''' string.
''' </summary>
Public Interface IBuyingExchangeRate
    Inherits IBaseChildEntity

    Property ExchangeDate() As Date
    Property Rate() As Decimal
    Property CurrencyString() As String
    ReadOnly Property View() As IBuyingExchangeRateView

End Interface
