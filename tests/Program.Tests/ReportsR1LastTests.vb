Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>
''' The last of reports R1-R23 over ReportCo (see ReportsR1Tests for its vouchers): in November 2026
''' 4000 cash went to Mehta, in December rent and furniture took 10000 from the bank and Ravi paid
''' 12000 into it (the 25000 cash banked moves between cash and bank, in neither flow).
''' </summary>
Partial Public Class ReportsR1Tests

    <Fact>
    Public Sub R11MonthlyCashFlowShowsEachMonthsInflowAndOutflow()
        WithMain(Sub(main)
                     Dim report As Form = Open("MonthlyCashFlow")
                     Assert.Contains("December 2026 12000 10000 2000", Lines(report, 1, 2, 3, 4))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 10, 1), New Date(2026, 12, 31)))
                     Assert.Equal({"October 2026 0 0 0", "November 2026 0 4000 -4000", "December 2026 12000 10000 2000"}, Lines(report, 1, 2, 3, 4))
                     Assert.Equal(-2000D, Grid(report, "grdGT").Float(0, 4))
                     Assert.Equal(4000D, Grid(report, "grdGT").Float(1, 2))
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboPeriodicity"), ComboBox).Text = "Quarterly")
                     Assert.Equal({"October 2026 12000 14000 -2000"}, Lines(report, 1, 2, 3, 4))
                 End Sub)
    End Sub
End Class
