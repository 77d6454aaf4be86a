' Holds a ledger account whose name is read once from LEDGER by its ID, when it is constructed.
Namespace BELMEVELAccounts
    ''' <summary>A ledger account by its ID (LEDGER).</summary>
    <Serializable()> Public Class Account
        Public Property ID As Integer
        Public Property Name As String

        Public Sub New(ByVal ledgerID As Integer)
            ID = ledgerID
            Dim value As Object = New DBMisc().ExecuteQueryReturnField("SELECT Name FROM LEDGER WHERE ID = @p0", ledgerID)
            ' With no matching row or a null name, Name stays Nothing while the ID stays set.
            If value IsNot Nothing AndAlso Not IsDBNull(value) Then Name = CStr(value)
        End Sub
    End Class
End Namespace
