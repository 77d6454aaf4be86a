''' <summary>
''' Child view of the IStockItemComponentList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemComponentListView
    Inherits IBaseChildView
End Interface
