''' <summary>
''' Alias row for a stock item part number: one alias text, plus a Contains check against a given
''' name.
''' </summary>
Public Interface IAliasStockItemPartNumber

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasStockItemPartNumberView

End Interface
