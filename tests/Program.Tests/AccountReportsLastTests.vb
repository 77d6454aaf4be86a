' Checks the monthly cash flow (by month, quarter and day), the monthly fund flow and the list of
' accounts over ReportCo. Each test runs inside WithMain, opens a report by name, and changes its
' period or periodicity through Customize's action. It then compares the grid rows, flattened to
' single-blank lines by Lines, with the figures that the class comment derives.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>
''' The last of the account reports over ReportCo (see AccountReportsTests for its vouchers): in November 2026
''' 4000 cash went to Mehta, in December rent and furniture took 10000 from the bank and Ravi paid
''' 12000 into it (the 25000 cash banked moves between cash and bank, in neither flow).
''' </summary>
Partial Public Class AccountReportsTests

    <Fact>
    Public Sub MonthlyCashFlowShowsEachMonthsInflowAndOutflow()
        WithMain(Sub(main)
                     Dim report As Form = Open("MonthlyCashFlow")
                     ' With the default options the December row shows 12000 in, 10000 out and a
                     ' net of 2000.
                     Assert.Contains("December 2026 12000 10000 2000", Lines(report, 1, 2, 3, 4))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 10, 1), New Date(2026, 12, 31)))
                     ' October is listed with zeros, so months with no movement still get a row.
                     ' November's only movement is the 4000 cash to Mehta.
                     Assert.Equal({"October 2026 0 0 0", "November 2026 0 4000 -4000", "December 2026 12000 10000 2000"}, Lines(report, 1, 2, 3, 4))
                     ' The net total is 0 − 4000 + 2000 = −2000.
                     Assert.Equal(-2000D, Grid(report, "grdGT").Float(0, 4))
                     Assert.Equal(4000D, Grid(report, "grdGT").Float(1, 2))
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboPeriodicity"), ComboBox).Text = "Quarterly")
                     ' Quarterly folds the three months into a single row labelled by its first
                     ' month: 12000 in and 4000 + 10000 out.
                     Assert.Equal({"October 2026 12000 14000 -2000"}, Lines(report, 1, 2, 3, 4))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MonthlyCashFlowByDayListsEachDay()
        WithMain(Sub(main)
                     ' The report is built straight from a ParamMonthlyCashFlow with daily
                     ' periodicity, bypassing the options dialog. The period covers 14 to 16
                     ' December.
                     Dim report As Form = CType(New ReportsFactory().ShowReport("MonthlyCashFlow", New ParamMonthlyCashFlow With {.StartDate = New Date(2026, 12, 14), .EndDate = New Date(2026, 12, 16), .Periodicity = Periodicity.Daily}), Form)
                     Assert.Equal({"14-Dec-2026 0 0 0", "15-Dec-2026 12000 10000 2000", "16-Dec-2026 0 0 0"}, Lines(report, 1, 2, 3, 4))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MonthlyFundFlowShowsTheWorkingCapitalMonthByMonth()
        WithMain(Sub(main)
                     Open("MonthlyFundFlow")
                     ' Working capital: 50000 cash from Dec 2025; Nov 2026 4000 cash paid ahead to Mehta (no change);
                     ' Dec: 7000 from the bank for furniture, profit 17000 (sales 20000, rent 3000).
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 11, 1), New Date(2026, 12, 31)))
                     ' The report is fetched from the open forms after Customize, and Single fails
                     ' if there are no fund flow forms or more than one.
                     Dim report As Form = Application.OpenForms.OfType(Of frmMonthlyFundFlow)().Single()
                     ' December's working capital rises by the 17000 profit less the 7000 moved
                     ' from the bank into furniture, which is 10000.
                     Assert.Equal({"November 2026 50000 50000 0", "December 2026 50000 60000 10000"}, Lines(report, 1, 2, 3, 4))
                     Assert.Equal(10000D, Grid(report, "grdGT").Float(0, 4))
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboPeriodicity"), ComboBox).SelectedIndex = 1)
                     ' Selecting periodicity index 1 leaves one row from November, going from
                     ' 50000 to 60000.
                     Assert.Equal({"November 2026 50000 60000 10000"}, Lines(report, 1, 2, 3, 4))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ListOfAccountsListsEachGroupWithItsLedgersAndSubGroups()
        WithMain(Sub(main)
                     Dim report As Form = Open("LOA")
                     Customize(main, Sub(dlg) Return)
                     Dim grd As GridExtensions.MyGridControl = Grid(report, "grd")
                     ' Row 0 is the header, so the names start at row 1. Each nesting level
                     ' indents a name by four more blanks.
                     Dim names As String() = Enumerable.Range(1, grd.RowCount - 1).Select(Function(r) grd.Alpha(r, 1)).ToArray()
                     Dim at As Integer = Array.IndexOf(names, "    Cash-in-hand")
                     Assert.Equal({"Current Assets", "    Bank Accounts", "        State Bank"}, names.Skip(Array.IndexOf(names, "Current Assets")).Take(3))
                     ' Cash-in-hand holds the Main Cash group, which in turn holds the Cash
                     ' ledger, each one level deeper.
                     Assert.Equal({"    Cash-in-hand", "        Main Cash", "            Cash"}, names.Skip(at).Take(3))
                     ' Capital Account and its two sub-groups come first in the list.
                     Assert.Equal({"Capital Account", "    Capital", "    Reserves & Surplus"}, names.Take(3))
                 End Sub)
    End Sub
End Class
