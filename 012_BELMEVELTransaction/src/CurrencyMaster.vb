''' <summary>How the currency window is opened.</summary>
Public Class CurrencyMaster
    Public Enum ENUM_CURRENCY_VIEW
        ''' <summary>The exchange rates of a purchase's currency.</summary>
        CurrencyExchangeFromPurchase
    End Enum
End Class
