''' <summary>
''' Child view of the IBuyingExchangeRate rows that belong to one owner entity.
''' </summary>
Public Interface IBuyingExchangeRateView
    Inherits IBaseChildView
End Interface
