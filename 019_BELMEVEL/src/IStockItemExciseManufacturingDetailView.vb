''' <summary>
''' Child view of the IStockItemExciseManufacturingDetail rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemExciseManufacturingDetailView
    Inherits IBaseChildView
End Interface
