' Plain record of one currency's exchange rate on a date, exposed as public fields.
Imports BELMEVEL.Data
Public Class ExchangeRate
    Public CurrencyID As Integer
    Public [Type] As eTypeOfExchangeRate
    Public ConversionString As String
    Public ConversionRate As Decimal
    Public ExchangeDate As Date
End Class
