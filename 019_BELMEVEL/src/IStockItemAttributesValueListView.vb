''' <summary>
''' Child view of the IStockItemAttributesValueList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemAttributesValueListView
    Inherits IBaseChildView
End Interface
