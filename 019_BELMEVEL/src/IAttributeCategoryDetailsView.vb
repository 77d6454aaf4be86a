''' <summary>
''' Child view of the IAttributeCategoryDetails rows that belong to one owner entity.
''' </summary>
Public Interface IAttributeCategoryDetailsView
    Inherits IBaseChildView
End Interface
