''' <summary>
''' Child view of the IStockItemBatchAllocation rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemBatchAllocationView
    Inherits IBaseChildView
End Interface
