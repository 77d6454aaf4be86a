' Checks more account reports over ReportCo and, in the second class, stock reports over StockCo.
' Tests open a report, read the grid rows through Lines or Rows and the totals grid grdGT through
' Float. They change options through Customize or, for property-grid options, through
' OnReportCustomize, which must be running before the dialog opens. AddBillINV1 and AddCostCentres
' add their rows only when they are absent, so tests can call them in any order on the shared
' database. Two tests retag the P- vouchers as voucher type 1, a change that stays in the
' database.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>
''' More of the account reports over ReportCo (see AccountReportsTests for its vouchers). As at 31-Dec-2026:
''' Capital Cr 50000, Cash Dr 21000, State Bank Dr 27000, Ravi Dr 8000, Furniture Dr 7000,
''' Mehta Dr 4000 (a creditor paid in advance), Rent Dr 3000, Sales Cr 20000: profit 17000.
''' </summary>
Partial Public Class AccountReportsTests

    <Fact>
    Public Sub BalanceSheetBalancesLiabilitiesAndProfitWithAssets()
        WithMain(Sub(main)
                     Dim report As Form = Open("BalanceSheet")
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 1, 1), New Date(2026, 12, 31))
                                         CType(Field(dlg, "chkDetailed"), CheckBox).Checked = True
                                     End Sub)
                     ' Mehta's debit balance appears as −4000 under Current Liabilities. Current
                     ' assets are Cash 21000 + Ravi 8000 + State Bank 27000 = 56000.
                     Assert.Equal(New String() {"Capital Account 50000 Fixed Assets 7000", "Capital 50000 Furniture 7000", "Current Liabilities -4000 Current Assets 56000",
                                                "Mehta Supplies -4000 Cash 21000", "Profit & Loss A/c 17000 Ravi Traders 8000", "State Bank 27000"},
                                  Rows(Grid(report, "grd"), 1, 2, 3, 4).Select(Function(x) String.Join(" ", x.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))).ToArray())
                     ' Liabilities total 50000 − 4000 + 17000 = 63000, which matches the assets'
                     ' 7000 + 56000 in column 4.
                     Assert.Equal(63000D, Grid(report, "grdGT").Float(0, 2))
                     Assert.Equal(63000D, Grid(report, "grdGT").Float(0, 4))
                 End Sub)
    End Sub

    <Fact>
    Public Sub VoucherRegisterCountsTheVouchersOfATypeMonthByMonth()
        ' Marks the payment vouchers as type 1, which the report's title later shows as Payment.
        ' Repeating the update leaves the same data.
        db.Execute("ReportCo", "UPDATE Vouchers SET VoucherTypesID = 1 WHERE VoucherNumber LIKE 'P-%'")
        WithMain(Sub(main)
                     Dim report As Form = Open("VoucherRegister")
                     Dim grd As GridExtensions.MyGridControl = Grid(report, "grd")
                     ' The first ten rows are skipped, so the comparison starts at November's row.
                     Assert.Equal({"November 2026 1 0", "December 2026 4 0", "Grand Total 5 0"}, Rows(grd, 1, 2, 3).Skip(10))
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 11, 1), New Date(2026, 12, 31))
                                         CType(Field(dlg, "cboVchType"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedIndex = 1
                                     End Sub)
                     ' There is one payment in each month: the 4000 to Mehta in November and the
                     ' bank payment in December.
                     Assert.Equal({"November 2026 1 0", "December 2026 1 0", "Grand Total 2 0"}, Rows(grd, 1, 2, 3))
                     Assert.Equal("Voucher Register: Payment", report.Text)
                 End Sub)
    End Sub

    ''' <summary>Bill INV-1 of Ravi Traders: raised by the sales journal J-2 (20000), 12000 of it received by R-1, both on 15-Dec-2026.</summary>
    Private Shared Sub AddBillINV1()
        ' J-2 raises INV-1 with BillType 2 and R-1 settles it with BillType 1, each for Ravi's
        ' amount on that voucher. The NOT EXISTS guard on INV-1 makes both tests that call this
        ' insert the bill only once. This leaves 20000 − 12000 = 8000 pending.
        db.Execute("ReportCo", "INSERT INTO BillAllocations (VouchersID, LedgerID, Name, BillType, Amount, BillDate) SELECT VouchersID, (SELECT ID FROM LEDGER WHERE Name = 'Ravi Traders'), 'INV-1', CASE WHEN VoucherNumber = 'J-2' THEN 2 ELSE 1 END, Amount, VoucherDate " &
                   "FROM (SELECT v.VouchersID, v.VoucherNumber, v.VoucherDate, a.Amount FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID AND a.LedgerID = (SELECT ID FROM LEDGER WHERE Name = 'Ravi Traders')) x " &
                   "WHERE VoucherNumber IN ('J-2', 'R-1') AND NOT EXISTS (SELECT 1 FROM BillAllocations WHERE Name = 'INV-1')")
    End Sub

    <Fact>
    Public Sub BillsReceivableListsTheDebtorsPendingBills()
        AddBillINV1()
        WithMain(Sub(main)
                     Dim report As Form = Open("BillsReceivables")
                     ' The bill date prints as M/d/yyyy. The overdue days are computed from Today,
                     ' so the expected text changes with the day the test runs. Skip(1) drops the
                     ' first row read.
                     Assert.Equal({"Ravi Traders", "12/15/2026 INV-1 " & (Today - New Date(2026, 12, 15)).Days & " 8000 Dr", "Sub Total 8000 Dr"}, Rows(Grid(report, "grd"), 4, 5, 7, 8, 9, 10).Skip(1).Select(Function(x) String.Join(" ", x.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 1, 1), New Date(2026, 12, 14)))
                     ' A period ending on 14 December falls before the bill, so the pending total
                     ' is 0.
                     Assert.Equal(0D, Grid(report, "grdGT").Float(0, 9))
                     ' The bills payable: F12's list offers the creditors' group (Mehta paid 4000 in advance, on account).
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 1, 1), New Date(2026, 12, 31))
                                         Dim ledgers As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                         ' FindStringExact selects the Sundry Creditors entry by
                                         ' its exact text.
                                         ledgers.SelectedIndex = ledgers.FindStringExact("Sundry Creditors")
                                     End Sub)
                     ' Mehta has no bills, so the 4000 advance appears as On Account.
                     Assert.Equal({"Mehta Supplies", "On Account 4000 Dr", "Sub Total 4000 Dr"}, Rows(Grid(report, "grd"), 4, 5, 7, 8, 9, 10).Skip(1).Select(Function(x) String.Join(" ", x.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))))
                 End Sub)
    End Sub
    ''' <summary>The rows of the report's grid, their cells' texts joined by single blanks.</summary>
    Private Shared Function Lines(ByVal report As Form, ByVal ParamArray cols() As Integer) As String()
        ' Splitting with RemoveEmptyEntries drops both leading blanks and runs of blanks, so "Cash
        ' 21000 " becomes "Cash 21000".
        Return Rows(Grid(report, "grd"), cols).Select(Function(x) String.Join(" ", x.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))).ToArray()
    End Function

    <Fact>
    Public Sub CashFlowAndReceiptsAndPaymentsTakeTheCashAndBankLines()
        WithMain(Sub(main)
                     Dim report As Form = Open("CashFlow")
                     ' By default the detailed flow lists groups with their ledgers. The inflow is
                     ' 12000 from Ravi, and the outflows are furniture 7000, rent 3000 and Mehta
                     ' 4000.
                     Assert.Equal({"Sundry Debtors 12000 Fixed Assets 7000", "Ravi Traders 12000 Furniture 7000", "Indirect Expenses 3000", "Rent 3000", "Sundry Creditors 4000", "Mehta Supplies 4000"}, Lines(report, 1, 2, 3, 4))
                     ' Row 1, column 2 holds the net flow, 12000 − 14000 = −2000.
                     Assert.Equal(-2000D, Grid(report, "grdGT").Float(1, 2))
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
                                         CType(Field(dlg, "chkDetailed"), CheckBox).Checked = False
                                     End Sub)
                     ' With Detailed off only the groups remain, and limiting the period to
                     ' December drops Mehta's November payment.
                     Assert.Equal({"Sundry Debtors 12000 Fixed Assets 7000", "Indirect Expenses 3000"}, Lines(report, 1, 2, 3, 4))
                     report = Open("ReceiptAndPayment")
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                     ' Cash 50000 less 4000 paid to Mehta in November; at the end 21000 cash and 27000 in the bank.
                     Assert.Equal({"Opening Balance 46000 Fixed Assets 7000", "Sundry Debtors 12000 Furniture 7000", "Ravi Traders 12000 Indirect Expenses 3000", "Rent 3000", "Closing Balance 48000"}, Lines(report, 1, 2, 3, 4))
                     ' The receipts side is 46000 + 12000 = 58000. The payments side is 7000 +
                     ' 3000 + 48000, which also gives 58000.
                     Assert.Equal(58000D, Grid(report, "grdGT").Float(0, 4))
                 End Sub)
    End Sub
    <Fact>
    Public Sub FundFlowSetsTheProfitAndLongTermMovesAgainstTheWorkingCapital()
        WithMain(Sub(main)
                     Dim report As Form = Open("FundFlow")
                     ' 2026: profit 17000; furniture bought 7000; working capital from 50000 (cash) to 60000 (56000 current assets, Mehta 4000 paid in advance).
                     Assert.Equal({"Nett Profit 17000 Fixed Assets 7000", "Furniture 7000", "Increase in Working Capital 10000"}, Lines(report, 1, 2, 3, 4))
                     ' Sources of 17000 profit equal the uses: 7000 furniture plus the 10000
                     ' increase in working capital.
                     Assert.Equal(17000D, Grid(report, "grdGT").Float(0, 4))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2025, 12, 1), New Date(2025, 12, 31)))
                     ' In December 2025 the capital of 50000 went wholly into working capital.
                     Assert.Equal({"Capital Account 50000 Increase in Working Capital 50000", "Capital 50000"}, Lines(report, 1, 2, 3, 4))
                 End Sub)
    End Sub
    <Fact>
    Public Sub RatioAnalysisWorksTheRatiosOutOfTheGroups()
        WithMain(Sub(main)
                     Dim report As Form = Open("RatioAnalysis")
                     Dim shown As String() = Lines(report, 1, 2)
                     ' Current assets 56000 (cash 21000, bank 27000, Ravi 8000), current liabilities -4000 (Mehta paid in advance); sales 20000, rent 3000.
                     Assert.Contains("Working Capital 60000", shown)
                     Assert.Contains("Nett Profit 17000", shown)
                     ' The current ratio is 56000 / −4000 = −14.00. Working capital is 56000 −
                     ' (−4000) = 60000.
                     Assert.Contains("Current Ratio -14.00 :1", shown)
                     ' Net profit percent is 17000 / 20000 = 85.00 %.
                     Assert.Contains("Nett Profit % 85.00 %", shown)
                     Customize(main, Sub(dlg) Period(dlg, New Date(2025, 12, 1), New Date(2025, 12, 31)))
                     shown = Lines(report, 1, 2)
                     Assert.Contains("Working Capital 50000", shown)
                     ' Nothing is sold or spent in December 2025, so the profit is 0.
                     Assert.Contains("Nett Profit 0", shown)
                 End Sub)
    End Sub
    ''' <summary>Answers the next property-grid options dialog (ReportCustomize) a report opens with answer, then OK.</summary>
    Private Shared Function OnReportCustomize(ByVal answer As Action(Of Object)) As Timer
        ' The timer polls every 100 ms, and the handler returns early until a ReportCustomize form
        ' is open.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg As ReportCustomize = Application.OpenForms.OfType(Of ReportCustomize)().FirstOrDefault()
                               If dlg Is Nothing Then Return
                               ' Stopping before answering keeps a later tick from handling the
                               ' same dialog twice.
                               t.Stop()
                               ' The action receives the property grid's SelectedObject, for
                               ' example a ParamDepreciation it can cast and set.
                               answer(dlg.Controls.OfType(Of PropertyGrid)().First().SelectedObject)
                               ' Clicks the first button among the dialog's direct child controls.
                               dlg.Controls.OfType(Of Button)().First().PerformClick()
                           End Sub
        t.Start()
        ' The timer is returned already started, so callers wrap the step that opens the dialog in
        ' Using and dispose of it afterwards.
        Return t
    End Function

    <Fact>
    Public Sub DepreciationRunsOverThePeriodItsOptionsGive()
        WithMain(Sub(main)
                     Dim report As Form
                     ' Furniture 7000 at 10 % a year, bought 15-Dec-2026: 17 days to the 31st, 6 to the 20th.
                     Using OnReportCustomize(Sub(o)
                                                 CType(o, ParamDepreciation).BeginDate = New Date(2026, 12, 1)
                                                 CType(o, ParamDepreciation).EndDate = New Date(2026, 12, 31)
                                             End Sub)
                         report = Open("Depreciation")
                     End Using
                     ' The asset's figures, its depreciation's, and the written-down value (7000 less 32.60).
                     Assert.Equal({"Furniture 10.00 0.00 7000.00 0.00 7000.00 0.00 32.60 0 32.60 0.00 6967.40"}, Lines(report, Enumerable.Range(1, 12).ToArray()))
                     Assert.Equal("Particulars Net Closing", Grid(report, "grd")(0, 1).Text & " " & Grid(report, "grd")(0, 12).Text)
                     ' Only EndDate is set here, so BeginDate keeps 1 December from the first
                     ' answer. F12 reopens the options.
                     Using OnReportCustomize(Sub(o) CType(o, ParamDepreciation).EndDate = New Date(2026, 12, 20))
                         Press(main, Keys.F12)
                     End Using
                     ' Six days give 700 × 6 / 365 = 11.51, which leaves 6988.49.
                     Assert.Equal({"Furniture 10.00 0.00 7000.00 0.00 7000.00 0.00 11.51 0 11.51 0.00 6988.49"}, Lines(report, Enumerable.Range(1, 12).ToArray()))
                     ' A double click on the row drills down to its ledger's voucher details: 7000 held 107 days to the year's end (31-Mar-2027).
                     Using OnReportCustomize(Sub(o)
                                             End Sub)
                         Grid(report, "grd").RaiseCellDoubleClick(1, 1, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                     End Using
                     ' Last picks the most recently opened voucher details form.
                     Dim details As Form = main.MdiChildren.OfType(Of frmVoucherDetails)().Last()
                     ' The days are 17 in December plus 31, 28 and 31 to 31-Mar-2027, which makes
                     ' 107. Then 700 × 107 / 365 = 205.21.
                     Assert.Equal({"15-Dec-26 7000.0000 107 10.0000 205.21"}, Lines(details, 1, 2, 3, 4, 5))
                     Assert.Equal("Date Depreciation", Grid(details, "grd")(0, 1).Text & " " & Grid(details, "grd")(0, 5).Text)
                 End Sub)
    End Sub
    <Fact>
    Public Sub VoucherExtractTotalsTheLedgersOfAVoucherType()
        ' This is the same retagging as the voucher register test, so the payments are type 1
        ' whichever test runs first.
        db.Execute("ReportCo", "UPDATE Vouchers SET VoucherTypesID = 1 WHERE VoucherNumber LIKE 'P-%'")
        WithMain(Sub(main)
                     Dim report As Form = Open("VoucherExtract")
                     Assert.Equal(71000D, Grid(report, "grdGT").Float(0, 5))
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
                                         ' Index 1 selects the type that the P- vouchers were
                                         ' given.
                                         CType(Field(dlg, "cboVchType"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedIndex = 1
                                     End Sub)
                     ' The payment of 15 December: rent 3000 and furniture 7000 from the bank.
                     Assert.Equal({"Bank Accounts 10000", "State Bank 10000", "Fixed Assets 7000", "Furniture 7000", "Indirect Expenses 3000", "Rent 3000"}, Lines(report, 4, 5, 6))
                     ' December's payment total is 7000 + 3000 = 10000 from State Bank.
                     Assert.Equal(10000D, Grid(report, "grdGT").Float(0, 6))
                 End Sub)
    End Sub
    <Fact>
    Public Sub StatisticsCountsTheVouchersOfThePeriodAndTheMasters()
        WithMain(Sub(main)
                     Dim report As Form = Open("Statistics")
                     Assert.Contains("Total 5", Lines(report, 1, 2))
                     ' The masters part of the report counts 8 ledgers.
                     Assert.Contains("Ledgers 8", Lines(report, 3, 4))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2025, 12, 1), New Date(2025, 12, 31)))
                     ' December 2025 holds a single voucher.
                     Assert.Contains("Total 1", Lines(report, 1, 2))
                 End Sub)
    End Sub
    <Fact>
    Public Sub LetterOfCreditShowsTheLCTheLCScreenSaved()
        WithMain(Sub(main)
                     ' The LC is created through its master screen only when the database has none
                     ' by that name, so reruns do not add another.
                     If db.Query("ReportCo", "SELECT iLCMasterId FROM tblLCMaster WHERE LCName = 'Import LC 1'").Rows.Count = 0 Then
                         Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.LCManagement.LCMaster)
                         Dim lc As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmLCMaster")
                         Press(lc, Keys.Alt Or Keys.C)
                         CType(Field(lc, "txtName"), Control).Text = "Import LC 1"
                         ' The name is typed into the screen between the Alt+C and Ctrl+A
                         ' keystrokes, and then the form closes.
                         Press(lc, Keys.Control Or Keys.A)
                         lc.Close()
                     End If
                     Dim report As Form = Open("LetterOfCreditBangladesh")
                     Assert.Equal("Letter of Credit Import LC 1", Lines(report, 1, 2)(0))
                     Customize(main, Sub(dlg) CType(Field(dlg, "txtTitle"), TextBox).Text = "LC Import LC 1")
                     ' The title typed into the options becomes the report window's caption.
                     Assert.Equal("LC Import LC 1", report.Text)
                 End Sub)
    End Sub
    <Fact>
    Public Sub PaymentPerformanceAveragesTheDaysTheDebtorsTookToPay()
        AddBillINV1()
        WithMain(Sub(main)
                     Dim report As Form = Open("GroupPaymentPerformance")
                     ' The columns show 20000 billed, 12000 received and 8000 pending. The last
                     ' column is 0 because R-1 fell on the same day as J-2.
                     Assert.Equal({"Ravi Traders 20000 12000 8000 0"}, Lines(report, 1, 2, 3, 4, 5))
                     Customize(main, Sub(dlg)
                                         Dim groups As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "cboGroupName"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                         groups.SelectedIndex = groups.FindStringExact("Sundry Creditors")
                                     End Sub)
                     ' The creditors' group has no bills, so no rows are returned.
                     Assert.Empty(Lines(report, 1))
                 End Sub)
    End Sub
    <Fact>
    Public Sub LedgerMonthlySummaryChartHasABarAMonthForDebitsAndCredits()
        WithMain(Sub(main)
                     Dim report As Form = Open("LedgerMonthlySummaryChart")
                     Dim chart As DevExpress.XtraCharts.ChartControl = CType(Field(report, "ChartControl1"), DevExpress.XtraCharts.ChartControl)
                     ' Points whose value is 0 are dropped, so a series with no movement yields an
                     ' empty string.
                     Dim points As Func(Of Integer, String) = Function(s) String.Join(" ", chart.Series(s).Points.Where(Function(p) p.Values(0) <> 0).Select(Function(p) p.Argument.ToString() & " " & p.Values(0)))
                     Assert.Equal("November 2026 4000 December 2026 25000", points(1))
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
                                         CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo).ComboValue = "Main Cash"
                                     End Sub)
                     Assert.Equal("", points(0))
                     ' For Main Cash in December only series 1 has a point: 25000.
                     Assert.Equal("December 2026 25000", points(1))
                 End Sub)
    End Sub
    ''' <summary>Cost centres Office and Shop (category Primary Cost Category): of P-1's rent 2000 to Office and 1000 to Shop; J-2's sales of 20000 to Shop.</summary>
    Private Shared Sub AddCostCentres()
        ' The Office centre serves as the marker that everything below was already added.
        If db.Query("ReportCo", "SELECT CostCentreID FROM CostCentre WHERE Name = 'Office'").Rows.Count > 0 Then Return
        ' ExecuteWith fills @p0 to @p4 from each array in order: voucher, ledger, centre, amount
        ' and DeemedPositive. The sales line is the only one with DeemedPositive False.
        db.Execute("ReportCo", "INSERT INTO CostCategory (Name) VALUES ('Primary Cost Category')", "INSERT INTO CostCentre (Name) VALUES ('Office')", "INSERT INTO CostCentre (Name) VALUES ('Shop')")
        For Each a As Object() In {New Object() {"P-1", "Rent", "Office", 2000, True}, New Object() {"P-1", "Rent", "Shop", 1000, True}, New Object() {"J-2", "Sales", "Shop", 20000, False}}
            db.ExecuteWith("ReportCo", "INSERT INTO CostCentreAllocation (VouchersID, LedgerID, CategoryID, Name, Amount, DeemedPositive) SELECT (SELECT VouchersID FROM Vouchers WHERE VoucherNumber = @p0), " &
                           "(SELECT ID FROM LEDGER WHERE Name = @p1), (SELECT CostCategoryID FROM CostCategory), @p2, @p3, @p4", a)
        Next
    End Sub

    <Fact>
    Public Sub CostCentreReportsSumWhatTheLinesAllocatedToEachCentre()
        AddCostCentres()
        WithMain(Sub(main)
                     Dim report As Form = Open("CostCentreBreakup")
                     ' The Shop centre holds 1000 of rent on one side and 20000 of sales on the
                     ' other.
                     Assert.Equal({"Office 2000 0", "Rent 2000 0", "Shop 1000 20000", "Rent 1000 0", "Sales 0 20000"}, Lines(report, 1, 2, 3))
                     report = Open("CostCategory")
                     ' The category totals are 2000 + 1000 = 3000 and 20000.
                     Assert.Equal({"Primary Cost Category 3000 20000", "Office 2000 0", "Shop 1000 20000"}, Lines(report, 1, 2, 3))
                     report = Open("CCMontlySummary")
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 11, 1), New Date(2026, 12, 31))
                                         Dim centres As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "CboCostCentre"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                         centres.SelectedIndex = centres.FindStringExact("Shop")
                                     End Sub)
                     ' December shows 1000 − 20000 = −19000 for the Shop centre.
                     Assert.Equal({"November 2026 0 0 0", "December 2026 1000 20000 -19000"}, Lines(report, 1, 2, 3, 4))
                     Assert.Equal("Cost Centre Monthly Summary: Shop", report.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CostCentreBreakupF12ListsTheCostCentresAndShowsTheOnePicked()
        AddCostCentres()
        WithMain(Sub(main)
                     Dim report As Form = Open("CostCentreBreakup")
                     Customize(main, Sub(dlg)
                                         Dim centres As ComboBox = CType(Field(dlg, "CboCostCenter"), ComboBox)
                                         centres.SelectedIndex = centres.FindStringExact("Shop")
                                     End Sub)
                     Assert.Equal({"Shop 1000 20000", "Rent 1000 0", "Sales 0 20000"}, Lines(report, 1, 2, 3))
                     Dim shown As String = Nothing
                     ' Reopening the options shows that the chosen centre is kept.
                     Customize(main, Sub(dlg) shown = CType(Field(dlg, "CboCostCenter"), ComboBox).Text)
                     Assert.Equal("Shop", shown)
                 End Sub)
    End Sub
End Class

''' <summary>
''' The stock summary, physical stock worksheet and inventory extract over StockCo (see InventoryReportsTests for its items and vouchers). To
''' 15-Dec-2026: Widget A 20 @ 40 + 10 @ 50 in, 4 out; Gadget B 10 @ 90 + 5 @ 100 in, 2 out.
''' </summary>
Partial Public Class InventoryReportsTests

    <Fact>
    Public Sub StockSummaryValuesTheClosingStockByTheChosenMethod()
        WithMain(Sub(main)
                     Dim report As Form = Open("StockSummaryNew")
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     Dim gt As GridExtensions.MyGridControl = CType(Field(report, "grdGT"), GridExtensions.MyGridControl)
                     Assert.Equal({"Gadget B 10 900 5 500 2", "Widget A 20 800 10 500 4"}, Rows(grd, 1, 2, 3, 4, 5, 6))
                     ' Average cost: Widget A 26 @ 1300/30, Gadget B 13 @ 1400/15.
                     Assert.Equal(2340D, Math.Round(CDec(gt.Float(0, 9)), 2))
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboValuation"), BELMEVEL.UI.Controls.AutoCompleteCombo).Text = "FIFO Cost")
                     ' First in, first out: Widget A 16 @ 40 + 10 @ 50, Gadget B 8 @ 90 + 5 @ 100; outwards 160 + 180.
                     Assert.Equal(2360D, CDec(gt.Float(0, 9)))
                     ' The outwards are 4 × 40 + 2 × 90 = 160 + 180 = 340.
                     Assert.Equal(340D, CDec(gt.Float(0, 7)))
                 End Sub)
    End Sub
    <Fact>
    Public Sub StockSummaryValuesAtAverageCostAgainWhenTheMethodIsSetBackToNone()
        WithMain(Sub(main)
                     Dim report As Form = Open("StockSummaryNew")
                     Dim gt As GridExtensions.MyGridControl = CType(Field(report, "grdGT"), GridExtensions.MyGridControl)
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboValuation"), BELMEVEL.UI.Controls.AutoCompleteCombo).Text = "FIFO Cost")
                     Assert.Equal(2360D, CDec(gt.Float(0, 9)))
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboValuation"), BELMEVEL.UI.Controls.AutoCompleteCombo).Text = "None")
                     ' Choosing None gives back the average-cost total, so the earlier FIFO choice
                     ' does not stick.
                     Assert.Equal(2340D, Math.Round(CDec(gt.Float(0, 9)), 2))
                 End Sub)
    End Sub
    <Fact>
    Public Sub PhysicalStockWorksheetListsTheBookStockToCount()
        WithMain(Sub(main)
                     Dim report As Form = Open("PhysicalStockWorksheet")
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     ' The book stock is 30 − 4 = 26 and 15 − 2 = 13.
                     Assert.Equal({"Gadget B 13", "Widget A 26"}, Rows(grd, 1, 2))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 1, 1), New Date(2026, 12, 7)))
                     ' Before the sale of 10 December: the openings and what was bought on the 5th.
                     Assert.Equal({"Gadget B 15 1400", "Widget A 30 1300"}, Rows(grd, 1, 2, 4))
                 End Sub)
    End Sub
    <Fact>
    Public Sub InventoryExtractTotalsTheItemsAVoucherTypeMoved()
        WithMain(Sub(main)
                     Dim report As Form = Open("InventoryExtract")
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     ' The columns are inward quantity, rate and value, then outward quantity,
                     ' rate and value. For example, 4 × 80 = 320.
                     Assert.Equal({"Gadget B 5 100 500 2 200 400", "Widget A 10 50 500 4 80 320"}, Rows(grd, 1, 2, 3, 4, 5, 6, 7))
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboVchType"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedIndex = 5)
                     ' Sales only: what went out on S-1.
                     Assert.Equal({"Gadget B 0 0 0 2 200 400", "Widget A 0 0 0 4 80 320"}, Rows(grd, 1, 2, 3, 4, 5, 6, 7))
                     ' The total is 320 + 400 = 720.
                     Assert.Equal(720D, CDec(CType(Field(report, "grdGT"), GridExtensions.MyGridControl).Float(0, 7)))
                 End Sub)
    End Sub
End Class
