''' <summary>
''' Child view of the IStockItemExciseDetail rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemExciseDetailView
    Inherits IBaseChildView
End Interface
