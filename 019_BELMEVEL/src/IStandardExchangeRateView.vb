''' <summary>
''' Child view of the IStandardExchangeRate rows that belong to one owner entity.
''' </summary>
Public Interface IStandardExchangeRateView
    Inherits IBaseChildView
End Interface
