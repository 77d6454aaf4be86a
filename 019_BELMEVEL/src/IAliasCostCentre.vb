''' <summary>
''' Alias row for a cost centre: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasCostCentre

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasCostCentreView

End Interface
