''' <summary>
''' Alias row for a ledger: one alias text, plus a Contains check against a given name.
''' </summary>
Public Interface IAliasLedger

    Inherits IBaseChildEntity

    Property Text() As String
    Function Contains(ByVal name As String) As Boolean
    ReadOnly Property View() As IAliasLedgerView

End Interface
