''' <summary>The balance sheet when a ledger with vouchers has no group (ReportCo, see AccountReportsTests).</summary>
Partial Public Class AccountReportsTests

    <Fact>
    Public Sub BalanceSheetLeavesOutALedgerWithNoGroup()
        ' Takes the ledger out of its group; the Finally puts it back under Fixed Assets even if
        ' an assertion fails.
        db.Execute("ReportCo", "UPDATE LEDGER SET ParentID = NULL WHERE Name = 'Furniture'")
        Try
            WithMain(Sub(main)
                         Dim report As Form = Open("BalanceSheet")
                         Customize(main, Sub(dlg) Period(dlg, New Date(2026, 1, 1), New Date(2026, 12, 31)))
                         ' 56000 is the grand total expected in row 0, column 4 of grdGT.
                         Assert.Equal(56000D, Grid(report, "grdGT").Float(0, 4))
                     End Sub)
        Finally
            db.Execute("ReportCo", "UPDATE LEDGER SET ParentID = (SELECT GroupID FROM [Group] WHERE Name = 'Fixed Assets') WHERE Name = 'Furniture'")
        End Try
    End Sub
End Class
