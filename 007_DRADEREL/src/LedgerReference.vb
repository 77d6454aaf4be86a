''' <summary>Guess: a ledger named by its code (and id), as a posting refers to it before it is looked up.</summary>
<Serializable()> Public Class LedgerReference
    Public Property ID As Integer
    Public Property Code As String
End Class
