''' <summary>
''' Master record for an attribute, with a name, a read-only column name and a description. Its
''' categories are added with CreateCategoryRow and read back through the Category view.
''' </summary>
Public Interface IAttributes
    Inherits IBaseMasterEntity

    Property Name() As String
    ReadOnly Property ColumnName() As String
    Property Description() As String
    ReadOnly Property RemoteID() As String
    ReadOnly Property View() As IAttributesView
    Overloads Sub SaveAs(ByVal newName As String)
    ReadOnly Property Category() As IAttributeCategoryView
    Function CreateCategoryRow() As IAttributeCategory

End Interface
