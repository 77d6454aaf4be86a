' Opens account reports the way the reports gallery does, over a ReportCo company built once with
' its own groups, ledgers and vouchers, and checks their grids against totals worked by hand.
' CreateCompany runs once through a shared Lazy, fills the shared Ledger map of names to IDs, and
' saves six vouchers through Save. Each test then opens the main window with WithMain, opens a
' report with Open, and may change its period or ledger through an F12 dialog with Customize and
' Period. Rows and Grid read the results back from the report's grid controls.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports DRADEREL

''' <summary>
''' The account reports opened as the gallery (Alt+R) opens them, over a company of their own (ReportCo):
''' groups, ledgers, and vouchers saved through 007's voucher classes. Totals below are worked by hand.
''' </summary>
<Collection("Company")>
Public Class AccountReportsTests
    ''' <summary>
    ''' Lazy makes CreateCompany run at most once however many test instances are built. It shares
    ''' the db and Ledger fields below with every test.
    ''' </summary>
    Private Shared ReadOnly Setup As New Lazy(Of Boolean)(AddressOf CreateCompany)
    Private Shared db As CompanyDatabaseFixture
    Private Shared ReadOnly Ledger As New Dictionary(Of String, Integer)

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        ' db must be assigned before Setup.Value is read, because CreateCompany works through db.
        db = fixture
        ' The first constructor to get here builds ReportCo. Later ones get back the cached True.
        Assert.True(Setup.Value)
    End Sub

    ''' <summary>
    ''' ReportCo (the new company's own groups, and Main Cash under Cash-in-hand): Capital 50000 brought in as cash on 20-Dec-2025; in Nov/Dec 2026 rent 3000 and
    ''' furniture 7000 paid from the bank, Ravi pays 12000 into the bank, sales of 20000 to Ravi,
    ''' 25000 cash to the bank, 4000 cash to Mehta.
    ''' </summary>
    Private Shared Function CreateCompany() As Boolean
        db.CreateCompanyDatabase("ReportCo")
        ' Adds Main Cash as a child of Cash-in-hand with the same Nature, so the Cash ledger sits
        ' one group deeper than the stock cash group.
        db.Execute("ReportCo", "INSERT INTO [Group] (Name, ParentID, Nature) SELECT 'Main Cash', GroupID, Nature FROM [Group] WHERE Name = 'Cash-in-hand'")
        For Each l As String() In {({"Cash", "Main Cash"}), ({"State Bank", "Bank Accounts"}), ({"Rent", "Indirect Expenses"}), ({"Sales", "Sales Accounts"}),
                                   ({"Ravi Traders", "Sundry Debtors"}), ({"Capital", "Capital Account"}), ({"Furniture", "Fixed Assets"}), ({"Mehta Supplies", "Sundry Creditors"})}
            ' The group is found by name. If no group matches, the SELECT yields no row, no ledger
            ' is inserted, and the later Ledger lookup for that name throws.
            db.ExecuteWith("ReportCo", "INSERT INTO LEDGER (Name, ParentID) SELECT @name, GroupID FROM [Group] WHERE Name = @group", l(0), l(1))
        Next
        db.ExecuteWith("ReportCo", "UPDATE LEDGER SET DepreciationRate = @rate WHERE Name = 'Furniture'", 10)
        ' The IDs are read back after all inserts so that Save and the tests can refer to ledgers
        ' by name.
        For Each r As DataRow In db.Query("ReportCo", "SELECT ID, Name FROM LEDGER").Rows
            Ledger(r("Name").ToString()) = CInt(r("ID"))
        Next
        WithCompany(Sub()
                        ' J-1 falls in December 2025, so it counts toward opening balances for
                        ' every 2026 period below, for example Cash's 50000 opening in the monthly
                        ' summary.
                        Save(New Journal, "J-1", New Date(2025, 12, 20), "Cash", 50000D, "Capital", -50000D)
                        Save(New Payment, "P-1", New Date(2026, 12, 15), "Rent", 3000D, "Furniture", 7000D, "State Bank", -10000D)
                        Save(New Receipt, "R-1", New Date(2026, 12, 15), "State Bank", 12000D, "Ravi Traders", -12000D)
                        Save(New Journal, "J-2", New Date(2026, 12, 15), "Ravi Traders", 20000D, "Sales", -20000D)
                        Save(New Journal, "C-1", New Date(2026, 12, 10), "State Bank", 25000D, "Cash", -25000D)
                        Save(New Payment, "P-2", New Date(2026, 11, 5), "Mehta Supplies", 4000D, "Cash", -4000D)
                    End Sub, "ReportCo")
        Return True
    End Function

    ''' <summary>Saves voucher v with its lines: ledger name, amount (positive: debit, negative: credit).</summary>
    Private Shared Sub Save(ByVal v As GeneralVoucher, ByVal number As String, ByVal dated As Date, ByVal ParamArray lines() As Object)
        v.VoucherNumber = number
        v.VoucherDate = dated
        For i As Integer = 0 To lines.Length - 1 Step 2
            Dim amount As Decimal = CDec(lines(i + 1))
            ' The sign is split into IsDeemedPositive, and Amount always holds the absolute value.
            v.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = Ledger(CStr(lines(i))), .Amount = Math.Abs(amount), .IsDeemedPositive = amount > 0})
        Next
        v.Save()
    End Sub

    ''' <summary>Opens ReportCo with the main window and runs check on it; HomeCo is the company again after.</summary>
    Private Shared Sub WithMain(ByVal check As Action(Of BELMEVEL.UI.MDIMain))
        ScreenDriving.WithMain(check, "ReportCo")
    End Sub

    ''' <summary>Opens report name as the reports gallery does (its saved options).</summary>
    Private Shared Function Open(ByVal name As String) As Form
        Return CType(New ReportsFactory().ShowReport(name, Nothing), Form)
    End Function

    ''' <summary>Presses F12 on the main window and answers the options dialog that opens with answer.</summary>
    Private Shared Sub Customize(ByVal main As Form, ByVal answer As Action(Of BaseDlgReportCustomize))
        ' The dialog is cast to BaseDlgReportCustomize, so this works only for account reports
        ' whose options dialog derives from it.
        InventoryReportsTests.Customize(main, Sub(dlg) answer(CType(dlg, BaseDlgReportCustomize)))
    End Sub

    ''' <summary>Sets the options dialog's period (its date tab).</summary>
    Private Shared Sub Period(ByVal dlg As BaseDlgReportCustomize, ByVal from As Date, ByVal upTo As Date)
        InventoryReportsTests.Period(dlg, from, upTo)
    End Sub

    ''' <summary>The report's grid of that name.</summary>
    Private Shared Function Grid(ByVal report As Form, ByVal name As String) As GridExtensions.MyGridControl
        Return CType(Field(report, name), GridExtensions.MyGridControl)
    End Function

    ''' <summary>The text of each row of grid's columns, joined by blanks.</summary>
    Private Shared Function Rows(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal ParamArray cols() As Integer) As String()
        ' Grid rows are read from 1 to RowCount, skipping the header row 0. Rows whose chosen
        ' cells are all blank are dropped. For example, columns 9 and 10 of a day-book row give
        ' "C-1 25000".
        Return Enumerable.Range(1, grid.RowCount).Select(Function(r) String.Join(" ", cols.Select(Function(c) grid(r, c).Text))).Where(Function(s) s.Trim() <> "").ToArray()
    End Function

    <Fact>
    Public Sub DayBookF12ChangesItsPeriod()
        WithMain(Sub(main)
                     Dim report As frmDayBook = CType(Open("DayBook"), frmDayBook)
                     report.SetParam(New ParamDayBook With {.FromDate = New Date(2026, 12, 15), .ToDate = New Date(2026, 12, 15)})
                     report.UpdateReport()
                     ' On 15-Dec-2026 the day book holds P-1 10000, R-1 12000 and J-2 20000, which
                     ' make 42000.
                     Assert.Equal(42000D, Grid(report, "grdGT").Float(0, 10))
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                     ' Widening to the whole of December adds C-1 (10 Dec) ahead of the 15 Dec
                     ' vouchers, and the total becomes 42000 + 25000 = 67000.
                     Assert.Equal(New String() {"C-1 25000", "P-1 10000", "R-1 12000", "J-2 20000"}, Rows(Grid(report, "grd"), 9, 10))
                     Assert.Equal(67000D, Grid(report, "grdGT").Float(0, 11))
                 End Sub)
    End Sub

    <Fact>
    Public Sub BankReconciliationListsTheBankLedgersLinesOfThePeriod()
        WithMain(Sub(main)
                     Dim report As IReportForm = CType(Open("BankReconcilation"), IReportForm)
                     report.SetParam(New ParamDayBook With {.FromDate = New Date(2026, 12, 1), .ToDate = New Date(2026, 12, 31)})
                     report.UpdateReport()
                     ' Against State Bank in December: Cash brings 25000 in (C-1), the P-1 payment
                     ' takes 10000 out, and Ravi pays in 12000. The book balance is 25000 - 10000
                     ' + 12000 = 27000. None of it is reflected in the bank, so the bank balance
                     ' is 0.
                     Assert.Equal(New String() {"Opening Balance 0", "Cash 25000.0000 0", "Rent 0 10000.0000", "Ravi Traders 12000.0000 0",
                                                   "Balance as per Company Books 27000.0000", "Amounts not reflected in Bank 27000.0000", "Balance as per Bank 0"}, Rows(CType(Field(report, "GridControl1"), Syncfusion.Windows.Forms.Grid.GridControl), 3, 8, 9).Select(Function(x) x.Trim()).ToArray())
                     Assert.Equal("Particulars Debit", CType(Field(report, "GridControl1"), Syncfusion.Windows.Forms.Grid.GridControl)(0, 3).Text & " " & CType(Field(report, "GridControl1"), Syncfusion.Windows.Forms.Grid.GridControl)(0, 8).Text)
                     Assert.True(CType(Field(report, "GridControl1"), Control).Visible)
                     ' F12: the bank ledger from the options' list, over November.
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 11, 1), New Date(2026, 11, 30))
                                         Dim ledgers As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "CboLedger"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                         ledgers.SelectedIndex = ledgers.FindStringExact("State Bank")
                                     End Sub)
                     ' The options are expected to store the chosen bank ledger as its ID, in text
                     ' form.
                     Assert.Equal(CStr(Ledger("State Bank")), CType(Field(report, "DisplayOptions"), ParamDayBook).DayBookAccKey)
                     ' November's only voucher, P-2, moves Cash and Mehta Supplies and never
                     ' touches State Bank, so no lines may remain.
                     Assert.Empty(Rows(CType(Field(report, "GridControl1"), Syncfusion.Windows.Forms.Grid.GridControl), 3, 8, 9).Where(Function(x) x.Trim() <> ""))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ColumnarRegisterHasAColumnPerLedgerWithItsTotal()
        WithMain(Sub(main)
                     Dim report As Form = Open("ColumnarRegister")
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                     Dim grd As GridExtensions.MyGridControl = Grid(report, "grd")
                     ' Ledger columns are searched from column 5 to ColCount. Single throws unless
                     ' exactly one header reads "Cash".
                     Dim cash As Integer = Enumerable.Range(5, grd.ColCount - 4).Single(Function(c) grd(0, c).Text = "Cash")
                     ' December holds four vouchers: C-1, P-1, R-1 and J-2.
                     Assert.Equal(4, Rows(grd, 3).Length)
                     ' Cash appears in December only as C-1's credit of 25000, hence -25000 in the
                     ' totals row.
                     Assert.Equal(-25000D, Grid(report, "grdGT").Float(0, cash))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ReportsThatThrewOpenInTheMainWindow()
        WithMain(Sub(main)
                     For Each name As String In {"FormReconcilation", "PhysicalStockWorksheet", "JobWorkAnalysis", "LedgersOfFBTcategory"}
                         Dim report As Form = Open(name)
                         ' Pumps messages so the report can finish showing before its Visible and
                         ' MdiParent are checked. The name is passed as the assertion message to
                         ' identify any failing report.
                         Application.DoEvents()
                         Assert.True(report.Visible AndAlso report.MdiParent Is main, name)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub LedgerMonthlySummaryF12ChangesItsLedgerAndPeriod()
        WithMain(Sub(main)
                     Dim report As Form = Open("LedgerMonthlySummary")
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 11, 1), New Date(2026, 12, 31))
                                         Dim ledgers As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                         Assert.True(ledgers.Enabled)
                                         ' Picking the group Main Cash covers its one ledger,
                                         ' Cash.
                                         ledgers.SelectedIndex = ledgers.FindStringExact("Main Cash")
                                     End Sub)
                     ' Opening 50000 comes from J-1. November credits 4000 (P-2), leaving 46000.
                     ' December credits 25000 (C-1), leaving 21000.
                     Assert.Equal(New String() {"Opening Balance   50000", "November 2026 0 4000 46000", "December 2026 0 25000 21000"}, Rows(Grid(report, "grd"), 1, 2, 3, 4))
                     ' Column 3 totals the credits over both months: 4000 + 25000 = 29000.
                     Assert.Equal(29000D, Grid(report, "grdGT").Float(0, 3))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ProfitAndLossListsIncomeAndExpenseGroupsAndTheNettProfit()
        WithMain(Sub(main)
                     Dim report As Form = Open("PL")
                     Customize(main, Sub(dlg) Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                     ' In December, Rent (3000) is the only expense and Sales (20000) the only
                     ' income. Furniture's 7000 is a fixed asset and stays off the account.
                     Assert.Equal(New String() {"Indirect Expenses 3000", "Rent 3000", "Sales Accounts 20000", "Sales 20000"}, Rows(Grid(report, "grd"), 1, 2).Select(Function(x) x.Trim()).ToArray())
                     ' The nett profit is 20000 - 3000 = 17000.
                     Assert.Equal("Nett Profit 17000", Grid(report, "grdGT")(0, 1).Text & " " & Grid(report, "grdGT").Float(0, 2))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrialBalanceF12ChangesTheDateItIsDrawnUpTo()
        ' The ledgers' opening balances as the ledger screen keeps them: Cash 1000 Dr, Capital 1000 Cr (BalanceType 1).
        db.Execute("ReportCo", "UPDATE LEDGER SET OpeningBalance = 1000, BalanceType = CASE WHEN Name = 'Capital' THEN 1 ELSE 0 END WHERE Name IN ('Cash', 'Capital')")
        ' Finally clears the openings again, because ReportCo is shared by every test in the
        ' class.
        Try
            WithMain(Sub(main)
                         Dim report As Form = Open("TrialBalance")
                         ' With both openings and all six vouchers, each side totals 71000. On the
                         ' debit side, Cash 22000, State Bank 27000, Ravi 8000, Furniture 7000,
                         ' Mehta 4000 and Rent 3000 add up to 71000. On the credit side, Capital
                         ' 51000 and Sales 20000 add up to 71000.
                         Assert.Equal(71000D, Grid(report, "grdGT").Float(0, 2))
                         Customize(main, Sub(dlg) Period(dlg, New Date(2025, 4, 1), New Date(2025, 12, 31)))
                         ' Up to 31-Dec-2025 only J-1 counts, on top of the 1000 openings: Cash
                         ' 51000 Dr and Capital 51000 Cr.
                         Assert.Equal(New String() {"Capital 0 51000", "Cash 51000 0"}, Rows(Grid(report, "grd"), 1, 2, 3))
                     End Sub)
        Finally
            db.Execute("ReportCo", "UPDATE LEDGER SET OpeningBalance = NULL, BalanceType = NULL")
        End Try
    End Sub
End Class
