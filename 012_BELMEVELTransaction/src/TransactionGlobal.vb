Namespace Global.Transactions
    ''' <summary>
    ''' A ledger's nature and group as the voucher screens ask for them: the nature is its
    ''' group's ([Group].Nature, an eNature value), the group its ParentID.
    ''' </summary>
    Public Module TransactionGlobal
        Public Enum TransactionType
            Assets = BELMEVEL.eNature.Assets
            Expense = BELMEVEL.eNature.Expenses
            Income = BELMEVEL.eNature.Income
            Liabilities = BELMEVEL.eNature.Liabilities
        End Enum

        Public Function GetLedgerNature(ByVal LedgerID As Integer) As TransactionType
            Dim value As Object = New BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT g.Nature FROM Ledger l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE l.ID = @p0", LedgerID)
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Return CType(CInt(value), TransactionType)
        End Function

        ''' <summary>Whether the ledger's group is one of the two groups given (e.g. Cash or Bank).</summary>
        Public Function GetTallyLikeBSHead(ByVal LedgerID As Integer, ByVal groupID1 As Long, ByVal groupID2 As Long) As Boolean
            Dim value As Object = New BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT ParentID FROM Ledger WHERE ID = @p0", LedgerID)
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            Return CLng(value) = groupID1 OrElse CLng(value) = groupID2
        End Function
    End Module
End Namespace
