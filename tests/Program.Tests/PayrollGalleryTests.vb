' Opens the payroll screens through the main window's Tools > Payroll gallery and checks what each
' one saves to, or reads from, the company database. OpenFromGallery and InMain are the shared
' entry points, and the other payroll test classes use them too. InMain shows the main window,
' runs the test body while Answering passes each message window to a callback, and disposes the
' main window afterwards. OpenFromGallery clicks the Payroll bar item, walks the gallery tree by
' pressing Enter, and returns the single new MDI child. Tests seed rows with db.Execute, drive the
' screens, and check the stored rows with db.Query after InMain has returned.
Imports System.Reflection
Imports BELMEVEL.UI

''' <summary>The payroll screens as the program opens them: Tools > Payroll (the payroll gallery) in the main window.</summary>
<Collection("Company")>
Public Class PayrollGalleryTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens Tools > Payroll in main and, in the gallery, each entry of path in turn (Enter); gives the window opened last.</summary>
    Friend Shared Function OpenFromGallery(ByVal main As MDIMain, ByVal ParamArray path As String()) As Form
        ' DoEvents lets the gallery window appear before MdiChildren is searched for it.
        CType(Field(main, "bbiPayroll"), DevExpress.XtraBars.BarItem).PerformClick()
        Application.DoEvents()
        ' If several gallery windows are open, the last one in the MDI child list is used.
        Dim gallery As Form = main.MdiChildren.Last(Function(f) f.GetType().Name = "frmPayrollGalleryNew")
        Dim tree As TreeView = CType(Field(gallery, "tListMain"), TreeView)
        ' The children are recorded before navigating so that the window opened by the path can be
        ' found by difference.
        Dim before As Form() = main.MdiChildren
        For Each caption As String In path
            ' Each caption is looked up among the root nodes again, so pressing Enter on a group
            ' entry such as "Masters" is expected to refill the root list. Matching uses the
            ' trimmed text's prefix and takes the first hit, so a caption that is a prefix of an
            ' earlier node selects that earlier node instead.
            tree.SelectedNode = tree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text.Trim().StartsWith(caption))
            ' OnKeyDown is protected, so it is invoked by reflection on Control. It raises KeyDown
            ' on the tree as a real Enter key would.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, New Object() {New KeyEventArgs(Keys.Enter)})
            Application.DoEvents()
        Next
        ' Single throws if the path opened no window or more than one, so a wrong path fails here
        ' rather than later.
        Return main.MdiChildren.Except(before).Single()
    End Function

    ''' <summary>Runs action in the main window, closing (or answering yes) and noting the captions of the messages it shows.</summary>
    Friend Shared Function InMain(ByVal action As Action(Of MDIMain), Optional ByVal answerYes As Boolean = False) As List(Of String)
        ' Message captions are collected in the order they appear; callers compare this list
        ' against expected captions.
        Dim shown As New List(Of String)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Answering(Sub(f)
                          shown.Add(f.Text)
                          ' With answerYes, setting DialogResult closes the modal window with Yes.
                          ' Otherwise Close dismisses it without a Yes answer.
                          If answerYes Then f.DialogResult = DialogResult.Yes Else f.Close()
                      End Sub, Sub() action(main))
        Finally
            ' The main window is hidden and disposed even when the action or an assertion throws,
            ' so a failing test does not leave it open for the next one.
            main.Hide()
            main.Dispose()
        End Try
        Return shown
    End Function

    <Fact>
    Public Sub TheGalleryListsTheMastersAndTheEmployeeMasterSavesAnEmployeeWithHisDesignationAndCategory()
        ' The designation and category are seeded so that the employee screen's combo boxes can
        ' offer them.
        db.Execute("HomeCo", "INSERT INTO Designation (Designation) VALUES ('Welder')", "INSERT INTO Category (Category) VALUES ('Workers')")
        InMain(Sub(main)
                   Dim f As Form = OpenFromGallery(main, "Masters", "Employee")
                   Assert.Equal("frmEmployeeMaster", f.GetType().Name)
                   CType(Field(f, "txtFirst"), Control).Text = "Ravi Kumar"
                   CType(Field(f, "TxtEmpNo"), Control).Text = "E-7"
                   Dim designation As ComboBox = CType(Field(f, "cmbDesignation"), ComboBox)
                   ' FindStringExact returns -1 when the entry is missing. That clears the
                   ' selection, and the join query below then finds no row, so Rows(0) throws.
                   designation.SelectedIndex = designation.FindStringExact("Welder")
                   Dim category As ComboBox = CType(Field(f, "cmbCategory"), ComboBox)
                   category.SelectedIndex = category.FindStringExact("Workers")
                   ' Ctrl+A is the save shortcut on these master screens, as the query after
                   ' InMain expects.
                   Press(f, Keys.Control Or Keys.A)
               End Sub)
        ' The inner joins mean that an employee saved without a designation or category yields no
        ' row at all.
        Dim row As DataRow = db.Query("HomeCo", "SELECT e.EmployeeID, d.Designation, c.Category FROM EmployeeMaster e JOIN Designation d ON d.DesignationID = e.DesignationID JOIN Category c ON c.CategoryID = e.CategoryID WHERE e.FullName = 'Ravi Kumar'").Rows(0)
        Assert.Equal("E-7 Welder Workers", row(0) & " " & row(1) & " " & row(2))
    End Sub

    <Fact>
    Public Sub TheCategoryMasterSavesACategory()
        InMain(Sub(main)
                   Dim f As Form = OpenFromGallery(main, "Masters", "Category")
                   CType(Field(f, "TxtName"), Control).Text = "Staff"
                   Press(f, Keys.Control Or Keys.A)
               End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT CategoryID FROM Category WHERE Category = 'Staff'").Rows.Count)
    End Sub

    <Fact>
    Public Sub AnAllowanceIsSavedAndItsFormulaIsAPercentageOfAnotherHead()
        ' HeadType 0 marks an earning head; "Basic Pay" is seeded so the formula screen can list
        ' it as the base of the percentage.
        db.Execute("HomeCo", "INSERT INTO PaymentHeads (Name, HeadType) VALUES ('Basic Pay', 0)")
        InMain(Sub(main)
                   Dim head As Form = OpenFromGallery(main, "Masters", "Allowances")
                   CType(Field(head, "txtHeadName"), Control).Text = "Conveyance"
                   CType(Field(head, "txtPrintName"), Control).Text = "Conveyance Allowance"
                   Press(head, Keys.Control Or Keys.A)
                   Dim f As Form = OpenFromGallery(main, "Masters", "Allowance Formulas")
                   Dim heads As ComboBox = CType(Field(f, "cmbUnderView"), ComboBox)
                   heads.SelectedIndex = heads.FindStringExact("Conveyance")
                   ' The second option is stored as FormulaType 1, the percentage form that this
                   ' assertion expects together with the percent and base head.
                   CType(Field(f, "rGroupFormulaType"), DevExpress.XtraEditors.RadioGroup).SelectedIndex = 1
                   CType(Field(f, "txtPercent"), Control).Text = "10"
                   Dim basedOn As CheckedListBox = CType(Field(f, "listPercentOldAllow"), CheckedListBox)
                   basedOn.SetItemChecked(basedOn.FindStringExact("Basic Pay"), True)
                   CType(Field(f, "chkAttendance"), CheckBox).Checked = True
                   Press(f, Keys.Control Or Keys.A)
                   ' After the save, the formula grid holds exactly the one formula just entered.
                   Assert.Equal(1, CType(Field(f, "grd"), GridExtensions.DataEntryGrid).RowCount)
               End Sub)
        Dim row As DataRow = db.Query("HomeCo", "SELECT h.PrintName, f.FormulaType, f.[Percent], f.AllowBasedOn, f.AttendBased, f.ApplyToAll FROM PaymentHeads h JOIN PaymentHeadFormula f ON f.PaymentHeadID = h.ID WHERE h.Name = 'Conveyance'").Rows(0)
        Dim basic As Object = db.Query("HomeCo", "SELECT ID FROM PaymentHeads WHERE Name = 'Basic Pay'").Rows(0)(0)
        ' The expected string holds, in order: print name, formula type 1, percent 10,
        ' AllowBasedOn holding the base head's ID as text, then AttendBased and ApplyToAll, both
        ' True. ApplyToAll is never set here, so the screen is expected to store it as True.
        Assert.Equal("Conveyance Allowance 1 10 " & CStr(basic) & " True True", row(0) & " " & row(1) & " " & CDec(row(2)).ToString("0.##") & " " & row(3) & " " & CBool(row(4)) & " " & CBool(row(5)))
    End Sub

    <Fact>
    Public Sub MonthlyAttendanceStoresTheMarkedDaysOfTheMonth()
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('A-1', 'Asha Rao')")
        InMain(Sub(main)
                   Dim f As Form = OpenFromGallery(main, "Monthly Attendance")
                   Dim grid As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                   ' cmdMark is expected to fill each employee's days as present (1), since the
                   ' expected total subtracts only the two edited days.
                   CType(Field(f, "cmdMark"), Button).PerformClick()
                   ' Grid rows run from 1 to RowCount and column 2 holds the name. Day d of the
                   ' month is in column 2 + d, so the edits below fall on the third and fourth
                   ' days.
                   Dim row As Integer = Enumerable.Range(1, grid.RowCount).First(Function(r) grid(r, 2).Text = "Asha Rao")
                   grid(row, 2 + 3).Text = "AB"
                   grid(row, 2 + 4).Text = "HDP"
                   CType(Field(f, "BarSave"), DevExpress.XtraBars.BarItem).PerformClick()
               End Sub)
        ' The current month is used. AB counts 0 and HDP counts 0.5, so a 30-day month sums to 30
        ' - 1.5 = 28.5.
        Dim days As Integer = Date.DaysInMonth(Today.Year, Today.Month)
        Dim paid As Object = db.Query("HomeCo", "SELECT SUM(a.RESULT) FROM D_Attendance_Daily a JOIN EmployeeMaster e ON e.EmpID = a.EMP_ID WHERE e.FullName = 'Asha Rao'").Rows(0)(0)
        Assert.Equal(days - 1.5D, CDec(paid))
    End Sub

    ''' <summary>Shows report window f (a grid report) for April 2026 (F5 after the dates); its rows.</summary>
    Friend Shared Function ReportRows(ByVal f As Form) As DataTable
        ' A fixed 30-day month keeps the expected amounts independent of today's date. The grid's
        ' DataSource must be a DataSet, or the cast fails.
        CType(Field(f, "dtEditStartDate"), DateTimePicker).Value = New Date(2026, 4, 1)
        CType(Field(f, "dtEditEndDate"), DateTimePicker).Value = New Date(2026, 4, 30)
        Press(f, Keys.F5)
        Return CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataSet).Tables(0)
    End Function

    Private Shared Function Amount(ByVal v As Object) As String
        ' DBNull becomes an empty string so that an empty cell compares as blank. "0.##" drops
        ' trailing zeros: 28000.00 gives "28000" and 3360.5 gives "3360.5".
        Return If(IsDBNull(v), "", CDec(v).ToString("0.##"))
    End Function

    <Fact>
    Public Sub ThePaySheetAndPaySlipPayTheHeadsForTheDaysAttended()
        ' Basic: 30000 a month to fitters, for the days attended; HRA: 40% of basic; PF: 12% of basic
        ' deducted. 28 of April's 30 days are paid (one absent, two half days).
        db.Execute("HomeCo",
            "INSERT INTO Designation (Designation) VALUES ('Fitter')",
            "INSERT INTO Category (Category) VALUES ('Shop Floor')",
            "INSERT INTO EmployeeMaster (EmployeeID, FullName, JoinDate, DesignationID, CategoryID) SELECT 'F-1', 'Mohan Das', '2026-01-01', DesignationID, (SELECT CategoryID FROM Category WHERE Category = 'Shop Floor') FROM Designation WHERE Designation = 'Fitter'",
            "INSERT INTO PaymentHeads (Name, HeadType) VALUES ('Basic', 0)",
            "INSERT INTO PaymentHeads (Name, HeadType) VALUES ('HRA', 0)",
            "INSERT INTO PaymentHeads (Name, HeadType) VALUES ('PF', 1)",
            "INSERT INTO PaymentHeadFormula (PaymentHeadID, FormulaStartDate, ApplyToAll, DesignationID, FormulaType, FixAmount, AttendBased) SELECT h.ID, '2026-01-01', 0, d.DesignationID, 0, 30000, 1 FROM PaymentHeads h, Designation d WHERE h.Name = 'Basic' AND d.Designation = 'Fitter'",
            "INSERT INTO PaymentHeadFormula (PaymentHeadID, FormulaStartDate, ApplyToAll, FormulaType, [Percent], AllowBasedOn) SELECT h.ID, '2026-01-01', 1, 1, 40, CAST(b.ID AS nvarchar) FROM PaymentHeads h, PaymentHeads b WHERE h.Name = 'HRA' AND b.Name = 'Basic'",
            "INSERT INTO PaymentHeadFormula (PaymentHeadID, FormulaStartDate, ApplyToAll, FormulaType, [Percent], AllowBasedOn) SELECT h.ID, '2026-01-01', 1, 1, 12, CAST(b.ID AS nvarchar) FROM PaymentHeads h, PaymentHeads b WHERE h.Name = 'PF' AND b.Name = 'Basic'")
        Dim empID As Integer = CInt(db.Query("HomeCo", "SELECT EmpID FROM EmployeeMaster WHERE FullName = 'Mohan Das'").Rows(0)(0))
        For day As Integer = 1 To 30
            ' Day 7 is absent and days 8 and 9 are half days, so paid days are 27 × 1 + 0 + 2 ×
            ' 0.5 = 28.
            Dim result As String = If(day = 7, "0", If(day = 8 OrElse day = 9, "0.5", "1"))
            db.Execute("HomeCo", "INSERT INTO D_Attendance_Daily (Dated, EMP_ID, RESULT, MARK) VALUES ('" & New Date(2026, 4, day).ToString("yyyy-MM-dd") & "', " & empID & ", " & result & ", '0')")
        Next
        Dim sheet As DataTable = Nothing, slip As DataTable = Nothing
        InMain(Sub(main)
                   sheet = ReportRows(OpenFromGallery(main, "Pay Sheet"))
                   slip = ReportRows(OpenFromGallery(main, "Pay Slips", "Pay Slip"))
               End Sub)
        Dim row As DataRow = sheet.Select("Employee = 'Mohan Das'")(0)
        ' Basic is 30000 × 28 / 30 = 28000. HRA is 40% of that, 11200, and PF is 12%, 3360. Gross
        ' is 28000 + 11200 = 39200, deductions are 3360, and net pay is 39200 - 3360 = 35840.
        Assert.Equal("Fitter Shop Floor 28 28000 11200 3360 39200 3360 35840", CStr(row("Designation")) & " " & CStr(row("Category")) & " " & String.Join(" ", New String() {"Paid Days", "Basic", "HRA", "PF", "Gross", "Deductions", "Net Pay"}.Select(Function(c) Amount(row(c)))))
        ' Slip rows are matched by a prefix on the Employee column and joined as "Particulars
        ' Earnings/Deductions", with a blank side wherever the amount is DBNull.
        Dim lines As String() = slip.Select("Employee LIKE 'Mohan Das*'").Select(Function(r) CStr(r("Particulars")) & " " & Amount(r("Earnings")) & "/" & Amount(r("Deductions"))).ToArray()
        ' The slip lines must appear in this exact order, from paid days down to net pay.
        Assert.Equal(New String() {"Paid days 28 of 30 /", "Basic 28000/", "HRA 11200/", "PF /3360", "Total 39200/3360", "Net Pay 35840/"}, lines)
    End Sub

    <Fact>
    Public Sub ThePaymentAdviceListsTheNetPayOfTheMonthWithTheAccountNumbers()
        ' Bank clerks earn 25000 a month (whatever the days attended); the other employees' heads are not theirs.
        db.Execute("HomeCo",
            "INSERT INTO Designation (Designation) VALUES ('Bank Clerk')",
            "INSERT INTO EmployeeMaster (EmployeeID, FullName, AccountNo, DesignationID) SELECT 'B-1', 'Pooja Nair', 'SB-101', DesignationID FROM Designation WHERE Designation = 'Bank Clerk'",
            "INSERT INTO EmployeeMaster (EmployeeID, FullName, AccountNo, DesignationID) SELECT 'B-2', 'Imran Sheikh', 'SB-102', DesignationID FROM Designation WHERE Designation = 'Bank Clerk'",
            "INSERT INTO PaymentHeads (Name, HeadType) VALUES ('Clerk Salary', 0)",
            "INSERT INTO PaymentHeadFormula (PaymentHeadID, FormulaStartDate, ApplyToAll, DesignationID, FormulaType, FixAmount, AttendBased) SELECT h.ID, '2020-01-01', 0, d.DesignationID, 0, 25000, 0 FROM PaymentHeads h, Designation d WHERE h.Name = 'Clerk Salary' AND d.Designation = 'Bank Clerk'")
        Dim advice As DataTable = Nothing, lines As String() = Nothing, page As Drawing.Size
        InMain(Sub(main)
                   Dim f As Form = OpenFromGallery(main, "Payment Advice")
                   ' The report object is reached through the form's report field and its
                   ' GetReport, and its data table and band texts are captured before the window
                   ' is disposed.
                   Dim report As DevExpress.XtraReports.UI.XtraReport = CType(Field(f, "report"), BELMEVEL.Payroll.ISmartReport).GetReport()
                   advice = report.DataSource.Tables("PaymentAdvice")
                   ' Collects the text of every control in every band, so the assertions below can
                   ' look for a name and an account number anywhere on the report.
                   lines = report.Bands.SelectMany(Function(b) b.Controls).Select(Function(c) c.Text).ToArray()
                   ' The size is read inside InMain, while the window still exists.
                   page = CType(Field(f, "PrintControl1"), Control).Size
               End Sub)
        ' The preview's page fills the window below its bars.
        Assert.True(page.Width > 300 AndAlso page.Height > 300, page.ToString())
        ' The rows are sorted by name, so the order is alphabetical. AttendBased is 0 and no
        ' attendance is seeded, so each clerk is expected to get the full 25000.
        Assert.Equal({"Imran Sheikh SB-102 25000", "Pooja Nair SB-101 25000"}, advice.Select("EmpName IN ('Pooja Nair', 'Imran Sheikh')", "EmpName").Select(Function(r) r("EmpName") & " " & r("AccountNo") & " " & CDec(r("Amount")).ToString("0")).ToArray())
        Assert.Contains("Pooja Nair", lines)
        Assert.Contains("SB-102", lines)
    End Sub

    <Fact>
    Public Sub TheLoanTypeMasterSavesALoanType()
        InMain(Sub(main)
                   Dim f As Form = OpenFromGallery(main, "Masters", "Loan Types")
                   CType(Field(f, "TxtName"), Control).Text = "Vehicle Loan"
                   Press(f, Keys.Control Or Keys.A)
               End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT LoanID FROM LoanMaster WHERE LoanName = 'Vehicle Loan'").Rows.Count)
    End Sub

    <Fact>
    Public Sub AnEmployeeLoanIsSavedWithItsMonthlyRepayments()
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('L-1', 'Lata Shah')", "INSERT INTO LoanMaster (LoanName) VALUES ('Housing Loan')")
        Dim empID As Integer = CInt(db.Query("HomeCo", "SELECT EmpID FROM EmployeeMaster WHERE FullName = 'Lata Shah'").Rows(0)(0))
        Dim loanID As Integer = CInt(db.Query("HomeCo", "SELECT LoanID FROM LoanMaster WHERE LoanName = 'Housing Loan'").Rows(0)(0))
        Dim statement As DataTable = Nothing
        InMain(Sub(main)
                   Dim f As Form = OpenFromGallery(main, "Masters", "Employee Loan")
                   ' The lookup combos take IDs, which is why the seeded employee and loan IDs
                   ' were read back first.
                   CType(Field(f, "CmbEmp"), Landevel.UI.XpLookUpComboBox).Value = empID
                   CType(Field(f, "CmbLoan"), Landevel.UI.XpLookUpComboBox).Value = loanID
                   CType(Field(f, "TxtLoanAmt"), Control).Text = "12000"
                   CType(Field(f, "TxtInstallNo"), Control).Text = "12"
                   CType(Field(f, "TxtIntRate"), Control).Text = "10"
                   CType(Field(f, "TxtCFAmt"), Control).Text = "0"
                   CType(Field(f, "dtSanctionDate"), DateTimePicker).Value = New Date(2026, 4, 15)
                   Press(f, Keys.Control Or Keys.A)
                   Dim report As Form = OpenFromGallery(main, "Loan Repayment Statement")
                   CType(Field(report, "dtEditStartDate"), DateTimePicker).Value = New Date(2026, 1, 1)
                   CType(Field(report, "dtEditEndDate"), DateTimePicker).Value = New Date(2026, 12, 31)
                   Press(report, Keys.F5)
                   statement = CType(CType(Field(report, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataSet).Tables(0)
               End Sub)
        ' The repayments are joined through EmployeeLoan and ordered by installment number, so
        ' Rows(0) is the first installment and Rows(11) the last.
        Dim repayments As DataTable = db.Query("HomeCo", "SELECT r.InstallmentNo, r.RepayDate, r.Amount FROM LoanRepaymentTbl r JOIN EmployeeLoan l ON l.EmployeeLoanID = r.EmployeeLoanID WHERE l.EmployeeID = " & empID & " ORDER BY r.InstallmentNo")
        Assert.Equal(12, repayments.Rows.Count)
        ' The first repayment is expected one month after the sanction date.
        Assert.Equal(New Date(2026, 5, 15), CDate(repayments.Rows(0)("RepayDate")).Date)
        ' 12000 at 10% gives 1200 in interest, a total of 13200, spread over 12 installments of
        ' 1100 each.
        Assert.Equal(1100D, CDec(repayments.Rows(11)("Amount")))
        Dim loan As DataRow = statement.Select("Employee = 'Lata Shah'")(0)
        ' The statement shows the total of 13200, and its balance equals the total.
        Assert.Equal("Housing Loan 13200 13200", CStr(loan("Loan")) & " " & Amount(loan("Total")) & " " & Amount(loan("Balance")))
    End Sub
End Class
