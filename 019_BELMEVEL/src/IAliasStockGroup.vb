''' <summary>
''' Alias row for a stock group: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasStockGroup

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasStockGroupView

End Interface
