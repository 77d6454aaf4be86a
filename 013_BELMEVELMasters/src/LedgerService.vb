''' <summary>The company's ledger lists read from LEDGER and its account groups ([Group]).</summary>
Public Class LedgerService
    Implements ILedgerService

    Private Const BANK_ACCOUNTS As String = "Bank Accounts"
    Private Const BANK_OD As String = "Bank OD A/c"

    Public Function GetBankLedgers(ByVal groupID As Integer, ByVal exceptLedgerID As Integer, ByVal includeOverdraft As Boolean) As DataTable Implements ILedgerService.GetBankLedgers
        ' With groupID -1, the query lists the ledgers of the "Bank Accounts" group, plus "Bank OD
        ' A/c" when includeOverdraft is passed as 1. Any other groupID lists only that group's
        ' ledgers. exceptLedgerID is left out in both cases.
        Return New DBMisc().GetDataTableSQL("SELECT l.ID, l.Name AS Ledger FROM LEDGER l INNER JOIN [Group] g ON l.ParentID = g.GroupID " & _
            "WHERE (g.GroupID = @p0 OR (@p0 = -1 AND (g.Name = @p1 OR (@p2 = 1 AND g.Name = @p3)))) AND l.ID <> @p4 ORDER BY l.Name", _
            groupID, BANK_ACCOUNTS, If(includeOverdraft, 1, 0), BANK_OD, exceptLedgerID)
    End Function
End Class
