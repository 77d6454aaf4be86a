''' <summary>
''' Child view of the IStockItemTraderExciseDetail rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemTraderExciseDetailView
    Inherits IBaseChildView
End Interface
