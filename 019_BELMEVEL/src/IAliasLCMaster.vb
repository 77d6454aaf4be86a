''' <summary>
''' Alias row for an LC master: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasLCMaster

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasLCMasterView

End Interface
