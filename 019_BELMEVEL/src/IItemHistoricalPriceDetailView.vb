''' <summary>
''' Child view of the IItemHistoricalPriceDetail rows that belong to one owner entity.
''' </summary>
Public Interface IItemHistoricalPriceDetailView
    Inherits IBaseChildView
End Interface
