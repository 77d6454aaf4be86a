''' <summary>
''' Child row naming an attribute category. Its detail values are created with
''' CreateCategoryDetailsRow and read back through the CategoryDetails view.
''' </summary>
Public Interface IAttributeCategory
    Inherits IBaseChildEntity

    Property CategoryName() As String
    ReadOnly Property View() As IAttributeCategoryView
    Function Contains(ByVal CategoryName As String) As Boolean
    ReadOnly Property CategoryDetails() As IAttributeCategoryDetailsView
    Function CreateCategoryDetailsRow() As IAttributeCategoryDetails

End Interface
