''' <summary>
''' Child view of the IStockItemAttributeExciseDetail rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemAttributeExciseDetailView
    Inherits IBaseChildView
End Interface
