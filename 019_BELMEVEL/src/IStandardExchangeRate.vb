''' <summary>
''' Child row holding one standard exchange rate for a currency string on a date. It has the same
''' shape as ISellingExchangeRate.
''' </summary>
Public Interface IStandardExchangeRate
    Inherits IBaseChildEntity
#Region "Properties"
    Property ExchangeDate() As Date
    Property Rate() As Decimal
    Property CurrencyString() As String
#End Region
#Region "View"
    ReadOnly Property View() As IStandardExchangeRateView
#End Region
End Interface
