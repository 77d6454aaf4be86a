''' <summary>
''' Child view of the IItemAttributeDetail rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeDetailView
    Inherits IBaseChildView
End Interface
