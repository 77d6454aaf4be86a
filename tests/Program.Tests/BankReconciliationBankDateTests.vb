' Types a bank date into the reconciliation grid for December 2026, saves it, then reopens the
' report and checks the date again. Each opening gets the period through SetParam and then
' UpdateReport. The check covers both the date shown and the summary lines that count it. The
' Finally clears BankDate on every ReportCo voucher, even when an assertion fails.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>Bank reconciliation over ReportCo (see AccountReportsTests): State Bank in December 2026 has C-1 25000 Dr
''' (10-Dec), P-1 10000 Cr and R-1 12000 Dr (15-Dec), 27000 Dr as per the books.</summary>
Partial Public Class AccountReportsTests

    <Fact>
    Public Sub BankDateTypedInTheGridIsSavedShownAgainAndCounted()
        ' The date is written in the current culture's short format, so the text read back from
        ' the grid can compare equal.
        Dim typed As String = New Date(2026, 12, 12).ToShortDateString()
        Try
            WithMain(Sub(main)
                         Dim report As Form = Open("BankReconcilation")
                         CType(report, IReportForm).SetParam(New ParamDayBook With {.FromDate = New Date(2026, 12, 1), .ToDate = New Date(2026, 12, 31)})
                         CType(report, IReportForm).UpdateReport()
                         Dim grid As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "GridControl1"), Syncfusion.Windows.Forms.Grid.GridControl)
                         Assert.Equal("Cash", grid(2, 3).Text)
                         grid(2, 7).Text = typed
                         CType(Field(report, "cmdSave"), Button).PerformClick()
                         report.Close()
                         report = Open("BankReconcilation")
                         CType(report, IReportForm).SetParam(New ParamDayBook With {.FromDate = New Date(2026, 12, 1), .ToDate = New Date(2026, 12, 31)})
                         CType(report, IReportForm).UpdateReport()
                         grid = CType(Field(report, "GridControl1"), Syncfusion.Windows.Forms.Grid.GridControl)
                         Assert.Equal(typed, grid(2, 7).Text)
                         ' After the first four rows, each row's text has runs of spaces collapsed
                         ' and ".0000" removed, so 27000.0000 reads 27000. With one entry
                         ' bank-dated, the open R-1 and P-1 net 12000 - 10000 = 2000, leaving
                         ' 27000 - 2000 = 25000 per bank.
                         Assert.Equal({"Balance as per Company Books 27000", "Amounts not reflected in Bank 2000", "Balance as per Bank 25000"},
                                      Rows(grid, 3, 8, 9).Skip(4).Select(Function(x) String.Join(" ", x.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)).Replace(".0000", "")))
                     End Sub)
        Finally
            db.Execute("ReportCo", "UPDATE Vouchers SET BankDate = NULL")
        End Try
    End Sub
End Class
