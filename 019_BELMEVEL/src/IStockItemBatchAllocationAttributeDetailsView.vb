''' <summary>
''' Child view of the IStockItemBatchAllocationAttributeDetails rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemBatchAllocationAttributeDetailsView
    Inherits IBaseChildView
End Interface
