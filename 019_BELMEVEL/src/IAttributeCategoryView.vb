''' <summary>
''' Child view of the IAttributeCategory rows that belong to one owner entity.
''' </summary>
Public Interface IAttributeCategoryView
    Inherits IBaseChildView
End Interface
