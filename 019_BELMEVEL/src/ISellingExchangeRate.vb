''' <summary>
''' Child row holding one selling exchange rate for a currency string on a date.
''' </summary>
Public Interface ISellingExchangeRate
    Inherits IBaseChildEntity
#Region "Properties"
    Property ExchangeDate() As Date
    Property Rate() As Decimal
    Property CurrencyString() As String
#End Region
#Region "View"
    ReadOnly Property View() As ISellingExchangeRateView
#End Region
End Interface
