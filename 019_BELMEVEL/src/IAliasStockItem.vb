''' <summary>
''' Alias row for a stock item: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasStockItem

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasStockItemView

End Interface
