''' <summary>
''' Child view of the IItemAttributeChildDetails rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeChildDetailsView
    Inherits IBaseChildView
End Interface
