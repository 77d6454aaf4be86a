''' <summary>
''' Alias row for a godown: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasGodown

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasGodownView

End Interface
