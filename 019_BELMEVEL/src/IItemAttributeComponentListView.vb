''' <summary>
''' Child view of the IItemAttributeComponentList rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeComponentListView
    Inherits IBaseChildView
End Interface
