''' <summary>
''' Child view of the IStockItemAttributesComponentList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemAttributesComponentListView
    Inherits IBaseChildView
End Interface
