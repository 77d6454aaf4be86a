''' <summary>
''' Alias row for a stock category: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasStockCategory

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasStockCategoryView

End Interface
