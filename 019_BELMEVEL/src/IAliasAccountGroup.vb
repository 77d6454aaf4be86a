''' <summary>
''' Alias row for an account group: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasAccountGroup
    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasAccountGroupView

End Interface
