''' <summary>
''' Alias row for a cost category: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasCostCategory
    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasCostCategoryView

End Interface
