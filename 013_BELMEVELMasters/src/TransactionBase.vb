''' <summary>
''' Clean-up the masters' deletes share.
''' </summary>
Public NotInheritable Class TransactionBase

    ''' <summary>
    ''' Deletes the aliases of the feature's master id (a ledger's rows in AliasLedger).
    ''' </summary>
    Public Shared Sub DeleteAllFromItemsWhoseAliasIsTheseIDs(ByVal id As Integer, ByVal feature As eFeatures)
        Select Case feature
            Case eFeatures.efLedger
                Call New DBMisc().ExecSQLQuery("DELETE FROM AliasLedger WHERE LedgerID = @p0", id)
        End Select
    End Sub
End Class
