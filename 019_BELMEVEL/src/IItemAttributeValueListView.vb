''' <summary>
''' Child view of the IItemAttributeValueList rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeValueListView
    Inherits IBaseChildView
End Interface
