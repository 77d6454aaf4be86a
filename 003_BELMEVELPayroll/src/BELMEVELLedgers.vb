''' <summary>
''' A set of ledgers read from the Ledger table.
''' </summary>
Public Class BELMEVELLedgers
    Private m_Rows As New DataTable()

    ''' <summary>Reads the ledgers meeting condition (a condition the program builds, e.g.
    ''' "CREATORID = 5").</summary>
    Public Sub Load(ByVal condition As String)
        m_Rows = PayrollQuery.Table("SELECT Name, GroupsID FROM Ledger WHERE " & condition)
    End Sub

    ''' <summary>The loaded ledger called name; Nothing when it is not among them.</summary>
    Public Function Find(ByVal name As String) As BELMEVELLedger
        For Each row As DataRow In m_Rows.Rows
            If String.Equals(CStr(row("Name")), name, StringComparison.OrdinalIgnoreCase) Then
                Return New BELMEVELLedger With {.Name = name, .Group = CInt(row("GroupsID"))}
            End If
        Next
        Return Nothing
    End Function
End Class
