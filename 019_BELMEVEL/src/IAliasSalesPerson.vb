''' <summary>
''' Alias row for a sales person: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasSalesPerson

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasSalesPersonView

End Interface
