''' <summary>
''' Child view of the ISellingExchangeRate rows that belong to one owner entity.
''' </summary>
Public Interface ISellingExchangeRateView
    Inherits IBaseChildView
End Interface
