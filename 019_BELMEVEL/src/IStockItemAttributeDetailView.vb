''' <summary>
''' Child view of the IStockItemAttributeDetail rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemAttributeDetailView
    Inherits IBaseChildView
End Interface
