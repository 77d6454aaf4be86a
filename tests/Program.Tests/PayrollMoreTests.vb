' Exercises more payroll screens opened from the gallery: masters that save records, the holiday
' calendar, the Master Lists window and its link-driven lists, settings, attendance entry, the
' employee master's duplicate and delete handling, dialogs, and report windows with drill-down.
' Every test runs inside PayrollGalleryTests.InMain and opens windows through a local
' OpenFromGallery that forwards to the shared one. Raise runs a control's protected On... handler
' by reflection in place of a user's click, double-click or selection. ShowList and DrillDown
' build on Raise to switch lists and open detail windows. Results are checked after InMain
' returns, from captured tables or from the database.
Imports BELMEVEL.UI

''' <summary>The payroll masters, attendance screens, settings and report viewers opened from Tools > Payroll.</summary>
<Collection("Company")>
Public Class PayrollMoreTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    Private Shared Function OpenFromGallery(ByVal main As MDIMain, ByVal ParamArray path As String()) As Form
        ' The ParamArray is passed on as an array, so the whole path reaches the shared method
        ' unchanged.
        Return PayrollGalleryTests.OpenFromGallery(main, path)
    End Function

    <Fact>
    Public Sub TheLeaveTypeAndLocationMastersSaveTheirRecords()
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Masters", "Leave Types")
                                       CType(Field(f, "TxtLeaveName"), Control).Text = "Casual Leave"
                                       CType(Field(f, "TxtMax"), Control).Text = "12"
                                       ' Carry-forward is switched on so that its maximum of 6 is
                                       ' stored as well.
                                       CType(Field(f, "ChkCf"), CheckBox).Checked = True
                                       CType(Field(f, "TxtMaxCF"), Control).Text = "6"
                                       Press(f, Keys.Control Or Keys.A)
                                       f = OpenFromGallery(main, "Masters", "Location")
                                       CType(Field(f, "TxtName"), Control).Text = "Pune Works"
                                       Press(f, Keys.Control Or Keys.A)
                                   End Sub)
        Dim leave As DataRow = db.Query("HomeCo", "SELECT MaximumLeave, CarryForward, MaxCarryForward FROM LeaveMaster WHERE LeaveName = 'Casual Leave'").Rows(0)
        ' Decimals are formatted with "0.##", so the stored 12.00 and 6.00 compare as "12" and
        ' "6".
        Assert.Equal("12 True 6", CDec(leave(0)).ToString("0.##") & " " & CBool(leave(1)) & " " & CDec(leave(2)).ToString("0.##"))
        Assert.Equal(1, db.Query("HomeCo", "SELECT LocationID FROM Location WHERE Location = 'Pune Works'").Rows.Count)
    End Sub
    <Fact>
    Public Sub TheHolidayCalendarSavesTheHolidayOfTheDayChosen()
        ' A day in the current year keeps the date within the year the calendar shows.
        Dim day As New Date(Today.Year, 8, 15)
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Masters", "Holiday Calendar")
                                       Dim navigator As MonthCalendar = CType(Field(f, "dtNavigator"), MonthCalendar)
                                       ' SetDate does not raise DateSelected, which MonthCalendar
                                       ' raises only on a user's selection, so the handler is run
                                       ' explicitly.
                                       navigator.SetDate(day)
                                       Raise(navigator, "OnDateSelected", New DateRangeEventArgs(day, day))
                                       ' sControl is clicked before the holiday is typed. It is
                                       ' read afterwards as a ListView that must hold one entry
                                       ' once the holiday is saved.
                                       Raise(CType(Field(f, "sControl"), Control), "OnClick", EventArgs.Empty)
                                       CType(Field(f, "txtHoliday"), Control).Text = "Independence Day"
                                       CType(Field(f, "chkPaidHoliday"), CheckBox).Checked = True
                                       ' This screen saves with Ctrl+S, not the Ctrl+A used by the
                                       ' other masters.
                                       Press(f, Keys.Control Or Keys.S)
                                       Assert.Equal(1, CType(Field(f, "sControl"), ListView).Items.Count)
                                   End Sub)
        Dim row As DataRow = db.Query("HomeCo", "SELECT d.HolidayDate, m.IsPaidHoliday FROM HolidayDetl d JOIN HolidayMaster m ON m.ID = d.HolidayMasterID WHERE m.Description = 'Independence Day'").Rows(0)
        Assert.Equal(day, CDate(row(0)).Date)
        Assert.True(CBool(row(1)))
    End Sub

    <Fact>
    Public Sub TheMasterListsShowTheEmployeesAndTheListChosen()
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('M-1', 'Meera Iyer')", "INSERT INTO LeaveMaster (LeaveName, MaximumLeave) VALUES ('Sick Leave', 7)")
        Dim employees As DataTable = Nothing, leaves As DataTable = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Master Lists")
                                       ' The employee list shown on opening is captured before a
                                       ' link switches the grid to another list.
                                       employees = CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataSet).Tables(0)
                                       leaves = ShowList(f, "Leave Types")
                                       ' The title label must follow the link chosen.
                                       Assert.Equal("Leave Types", CType(Field(f, "lblTitle"), Control).Text)
                                   End Sub)
        Assert.Equal(1, employees.Select("Employee = 'Meera Iyer' AND Code = 'M-1'").Length)
        Assert.Equal(7D, CDec(leaves.Select("Leave = 'Sick Leave'")(0)("Maximum")))
    End Sub

    ''' <summary>Clicks the link caption of the Master Lists window f and returns the list it shows.</summary>
    Private Shared Function ShowList(ByVal f As Form, ByVal caption As String) As DataTable
        ' Links are LinkLabel controls inside NavBarControl1 and are matched by exact text. First
        ' throws if no link has that caption.
        Dim link As LinkLabel = CType(Field(f, "NavBarControl1"), Control).Controls.OfType(Of LinkLabel)().First(Function(l) l.Text = caption)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
        ' Here the grid must be bound to a DataSet; its first table is the list now shown.
        Return CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataSet).Tables(0)
    End Function

    <Fact>
    Public Sub TheMasterListsShowTheAttendanceTypes()
        db.Execute("HomeCo", "INSERT INTO PayRoll_AttendanceProductionTypeMaster (Name) VALUES ('Present')")
        Dim types As DataTable = Nothing
        PayrollGalleryTests.InMain(Sub(main) types = ShowList(OpenFromGallery(main, "Master Lists"), "Attendance Types"))
        Assert.Equal(1, types.Select("[Attendance Type] = 'Present'").Length)
    End Sub

    <Fact>
    Public Sub TheMasterListsShowTheAllowanceTypes()
        db.Execute("HomeCo", "INSERT INTO PaymentHeads (Name, PrintName, HeadType) VALUES ('Washing Allowance', 'Washing', 0)")
        Dim heads As DataTable = Nothing
        PayrollGalleryTests.InMain(Sub(main) heads = ShowList(OpenFromGallery(main, "Master Lists"), "Allowance Types"))
        Assert.Equal(1, heads.Select("Allowance = 'Washing Allowance'").Length)
    End Sub

    <Fact>
    Public Sub PayrollSettingsAreSavedAndShownAgain()
        Dim shownAgain As String = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Payroll Settings")
                                       CType(Field(f, "txtCompanyName"), Control).Text = "Pay Co Works"
                                       CType(Field(f, "chkPF"), CheckBox).Checked = True
                                       CType(Field(f, "btnOK"), Button).PerformClick()
                                       ' Reopening the screen shows whether the saved company name
                                       ' is loaded back.
                                       shownAgain = CType(Field(OpenFromGallery(main, "Payroll Settings"), "txtCompanyName"), Control).Text
                                   End Sub)
        Dim row As DataRow = db.Query("HomeCo", "SELECT fldDoPF FROM tblPayrollFeatures WHERE fldCompanyName = 'Pay Co Works'").Rows(0)
        ' The stored flag reads as "True" through CStr.
        Assert.Equal("True", CStr(row(0)))
        Assert.Equal("Pay Co Works", shownAgain)
    End Sub

    <Fact>
    Public Sub TheListOfEmployeesShowsTheActiveEmployees()
        ' The second employee is inserted with isActive 0, and the first keeps the table's
        ' default.
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('K-1', 'Kiran Patil')", "INSERT INTO EmployeeMaster (EmployeeID, FullName, isActive) VALUES ('K-2', 'Kamal Joshi', 0)")
        Dim list As DataTable = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "List of Employees")
                                       ' This screen binds a DataTable directly, not a DataSet.
                                       list = CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                                   End Sub)
        Assert.Equal(1, list.Select("FullName = 'Kiran Patil' AND Code = 'K-1'").Length)
        Assert.Empty(list.Select("FullName = 'Kamal Joshi'"))
    End Sub

    <Fact>
    Public Sub AWeeklyOffIsSavedWithItsDaysAndOfferedToTheEmployees()
        Dim offered As Boolean
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Masters", "Weekly Off")
                                       CType(Field(f, "TxtName"), Control).Text = "Weekend"
                                       Dim days As CheckedListBox = CType(Field(f, "ChkListDays"), CheckedListBox)
                                       days.SetItemChecked(days.FindStringExact("Saturday"), True)
                                       days.SetItemChecked(days.FindStringExact("Sunday"), True)
                                       Press(f, Keys.Control Or Keys.A)
                                       ' Opening the employee master after the save shows whether
                                       ' its weekly-off combo now lists the new name.
                                       Dim woName As ComboBox = CType(Field(OpenFromGallery(main, "Masters", "Employee"), "cmbWOName"), ComboBox)
                                       offered = woName.FindStringExact("Weekend") >= 0
                                   End Sub)
        ' The stored order is "Sunday,Saturday" even though Saturday was checked first.
        Assert.Equal("Sunday,Saturday", CStr(db.Query("HomeCo", "SELECT Days FROM WeeklyOff WHERE DayName = 'Weekend'").Rows(0)(0)))
        Assert.True(offered)
    End Sub

    <Fact>
    Public Sub TheEmployeeListAndTheLoanStatementDrillDownToClassHistoryAndRepayments()
        ' The seeded loan has two repayments of 1000, so the drill-down must return both rows.
        db.Execute("HomeCo",
            "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('D-1', 'Dev Anand')",
            "INSERT INTO EmployeeClass (Name) VALUES ('Grade A Staff')",
            "INSERT INTO EmployeeClassDetails (EmpID, EmployeeClassID, ApplyFrom, BasicRate) SELECT e.EmpID, c.EmployeeClassID, '2026-01-01', 25000 FROM EmployeeMaster e, EmployeeClass c WHERE e.FullName = 'Dev Anand' AND c.Name = 'Grade A Staff'",
            "INSERT INTO LoanMaster (LoanName) VALUES ('Festival Advance')",
            "INSERT INTO EmployeeLoan (EmployeeID, LoanID, LoanAmount, NoOfInstallment, SanctionDate, TotalAmount) SELECT e.EmpID, l.LoanID, 2000, 2, '2026-03-01', 2000 FROM EmployeeMaster e, LoanMaster l WHERE e.FullName = 'Dev Anand' AND l.LoanName = 'Festival Advance'",
            "INSERT INTO LoanRepaymentTbl (EmployeeLoanID, InstallmentNo, RepayDate, Amount) SELECT EmployeeLoanID, 1, '2026-04-01', 1000 FROM EmployeeLoan WHERE TotalAmount = 2000",
            "INSERT INTO LoanRepaymentTbl (EmployeeLoanID, InstallmentNo, RepayDate, Amount) SELECT EmployeeLoanID, 2, '2026-05-01', 1000 FROM EmployeeLoan WHERE TotalAmount = 2000")
        Dim classes As DataTable = Nothing, repayments As DataTable = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       classes = DrillDown(main, OpenFromGallery(main, "Master Lists"), "Employee = 'Dev Anand'")
                                       Dim statement As Form = OpenFromGallery(main, "Loan Repayment Statement")
                                       ' Only the start date is set, so that the seeded sanction
                                       ' falls inside the period. The end date keeps the screen's
                                       ' default.
                                       CType(Field(statement, "dtEditStartDate"), DateTimePicker).Value = New Date(2026, 1, 1)
                                       Press(statement, Keys.F5)
                                       repayments = DrillDown(main, statement, "Loan = 'Festival Advance'")
                                   End Sub)
        ' The class history row shows the class name and the basic rate, formatted as a whole
        ' number.
        Assert.Equal("Grade A Staff 25000", CStr(classes.Rows(0)("Class")) & " " & CDec(classes.Rows(0)("Basic Rate")).ToString("0"))
        Assert.Equal(2, repayments.Rows.Count)
    End Sub

    ''' <summary>Double-clicks the row of report window f's grid that matches filter; the rows of the window it opens.</summary>
    Private Shared Function DrillDown(ByVal main As MDIMain, ByVal f As Form, ByVal filter As String) As DataTable
        Dim grid As DevExpress.XtraGrid.GridControl = CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Field(f, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
        Dim rows As DataTable = CType(grid.DataSource, DataSet).Tables(0)
        ' The DataTable index of the matching row is used as the focused row handle. These agree
        ' while the view shows rows in table order.
        view.FocusedRowHandle = rows.Rows.IndexOf(rows.Select(filter)(0))
        Dim before As Form() = main.MdiChildren
        Raise(grid, "OnDoubleClick", EventArgs.Empty)
        ' Single requires exactly one new window, so a double-click that opens nothing or several
        ' windows fails here.
        Dim details As Form = main.MdiChildren.Except(before).Single()
        Dim source As Object = CType(Field(details, "grd"), DevExpress.XtraGrid.GridControl).DataSource
        ' Returns Nothing when the detail grid is bound to anything other than a DataTable.
        Return If(TypeOf source Is DataTable, CType(source, DataTable), Nothing)
    End Function

    <Fact>
    Public Sub EmployeeWiseAttendanceStoresTheDaysAndTimesOfTheMonth()
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('W-1', 'Esha Rao')")
        Dim empID As Integer = CInt(db.Query("HomeCo", "SELECT EmpID FROM EmployeeMaster WHERE FullName = 'Esha Rao'").Rows(0)(0))
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Employee-wise Attendance")
                                       ' The month is set before the employee is chosen. Selecting
                                       ' the employee through SelectedValue then fills the grid
                                       ' with that month's days.
                                       CType(Field(f, "dtMonthYear"), DateTimePicker).Value = New Date(2026, 4, 1)
                                       CType(Field(f, "lstEmp"), ListBox).SelectedValue = empID
                                       Dim days As DataTable = CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                                       ' Rows are indexed from 0, so row 2 is the third day,
                                       ' marked absent, and row 3 is the fourth day, which gets
                                       ' the times checked below.
                                       days.Rows(2)("Absent") = True
                                       days.Rows(3)("In Time") = "09:00"
                                       days.Rows(3)("Out Time") = "17:30"
                                       Dim save As LinkLabel = CType(Field(f, "NavBarControl1"), Control).Controls.OfType(Of LinkLabel)().First(Function(l) l.Text = "Save")
                                       Raise(save, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(save.Links(0)))
                                   End Sub)
        Dim month As DataRow = db.Query("HomeCo", "SELECT COUNT(*), SUM(RESULT) FROM D_Attendance_Daily WHERE EMP_ID = " & empID).Rows(0)
        ' The 30-day month stores 30 rows, and one absent day leaves a sum of 29.
        Assert.Equal("30 29", CStr(month(0)) & " " & CDec(month(1)).ToString("0"))
        Dim times As DataRow = db.Query("HomeCo", "SELECT d.InTime, d.OutTime FROM D_Attendance_Details d JOIN D_Attendance_Daily a ON a.ID = d.D_Attendance_DailyID WHERE a.EMP_ID = " & empID).Rows(0)
        ' The times are stored as full date-times on the fourth day of the month.
        Assert.Equal(New Date(2026, 4, 4, 9, 0, 0), CDate(times(0)))
        Assert.Equal(New Date(2026, 4, 4, 17, 30, 0), CDate(times(1)))
    End Sub

    <Fact>
    Public Sub TheVisaExpiryReportListsTheEmployeesVisasWhenItOpens()
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName, VisaNumber, VisaExpiryDate) VALUES ('V-1', 'Omar Said', 'UAE-778', '2026-09-30')")
        Dim visas As DataTable = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       ' No refresh is pressed: the report is expected to list the
                                       ' visas as soon as it opens.
                                       Dim f As Form = OpenFromGallery(main, "Visa Expiry")
                                       visas = CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataSet).Tables(0)
                                   End Sub)
        Assert.Equal(New Date(2026, 9, 30), CDate(visas.Select("VisaNumber = 'UAE-778'")(0)("VisaExpiryDate")).Date)
    End Sub

    <Fact>
    Public Sub TheEmployeeMasterRefusesTheSameNameAndNumberAndDeletesTheEmployeeShown()
        Dim shown As List(Of String) = PayrollGalleryTests.InMain(
            Sub(main)
                ' Entries one and two share a number, so the second save is refused as a
                ' duplicate. The third entry is saved and then deleted with Alt+D, which InMain
                ' answers with Yes.
                For Each entry As String In {"E-9", "E-9", "E-10"}
                    Dim f As Form = OpenFromGallery(main, "Masters", "Employee")
                    CType(Field(f, "txtFirst"), Control).Text = "Nikhil Rane"
                    CType(Field(f, "TxtEmpNo"), Control).Text = entry
                    Press(f, Keys.Control Or Keys.A)
                    If entry = "E-10" Then Press(f, Keys.Alt Or Keys.D)
                Next
            End Sub, answerYes:=True)
        ' Captions equal to the screen's own title are dropped, leaving Save, Duplicate and Save
        ' in that order.
        Assert.Equal({"Save", "Duplicate", "Save"}, shown.Where(Function(c) c <> "Employee Master").ToArray())
        Dim rows As DataTable = db.Query("HomeCo", "SELECT EmployeeID, VisaExpiryDate, BirthDate FROM EmployeeMaster WHERE FullName = 'Nikhil Rane'")
        ' Only the first entry remains, since the duplicate was never stored and the third was
        ' deleted.
        Assert.Equal("E-9", CStr(rows.Rows.Cast(Of DataRow)().Single()("EmployeeID")))
        ' Dates left empty on the screen must be stored as NULL.
        Assert.True(IsDBNull(rows.Rows(0)("VisaExpiryDate")) AndAlso IsDBNull(rows.Rows(0)("BirthDate")))
    End Sub

    <Fact>
    Public Sub TheDesignationMasterListsTheSavedDesignationAndDeletesIt()
        Dim listed As String() = Nothing
        Dim shown As List(Of String) = PayrollGalleryTests.InMain(
            Sub(main)
                Dim f As Form = OpenFromGallery(main, "Masters", "Designation")
                CType(Field(f, "TxtName"), Control).Text = "Rigger"
                Press(f, Keys.Control Or Keys.A)
                f = OpenFromGallery(main, "Masters", "Designation")
                Dim tree As TreeView = CType(Field(f, "TvwMain"), TreeView)
                ' Designations are the children of the first root node. Their texts are captured
                ' before the deletion.
                listed = tree.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
                ' Selecting the node loads the record into the screen, which the next assertion
                ' checks.
                tree.SelectedNode = tree.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Rigger")
                Assert.Equal("Rigger", CType(Field(f, "TxtName"), Control).Text)
                Press(f, Keys.Alt Or Keys.D)
                Assert.Empty(tree.Nodes(0).Nodes.Cast(Of TreeNode)().Where(Function(n) n.Text = "Rigger"))
            End Sub, answerYes:=True)
        Assert.Contains("Rigger", listed)
        Assert.Empty(db.Query("HomeCo", "SELECT DesignationID FROM Designation WHERE Designation = 'Rigger'").Rows)
        ' No message caption may start with "Error".
        Assert.DoesNotContain(shown, Function(c) c.StartsWith("Error"))
    End Sub

    <Fact>
    Public Sub TheDesignationMasterAsksForAMissingName()
        Dim shown As List(Of String) = PayrollGalleryTests.InMain(
            Sub(main)
                Dim f As Form = OpenFromGallery(main, "Masters", "Designation")
                ' An empty name is validated by invoking the form's TxtName_Validating directly.
                ' It must cancel the event and show exactly one message, captioned with the
                ' screen's title.
                CType(Field(f, "TxtName"), Control).Text = ""
                Dim e As New System.ComponentModel.CancelEventArgs
                f.GetType().GetMethod("TxtName_Validating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f, e})
                Assert.True(e.Cancel)
            End Sub)
        Assert.Equal({"Designation Master"}, shown.ToArray())
    End Sub

    <Fact>
    Public Sub TheEmployeeLoanScreenOpensWithItsLabelsAndNoMessage()
        Dim labels As String() = Nothing
        Dim shown As List(Of String) = PayrollGalleryTests.InMain(
            Sub(main)
                Dim f As Form = OpenFromGallery(main, "Masters", "Employee Loan")
                ' DoEvents lets anything queued during loading run, so a message shown late is
                ' still caught before the empty check.
                Application.DoEvents()
                labels = {"LblExEmp", "LblExLoan", "LblLoanAmt", "LblMaxCF"}.Select(Function(n) CType(Field(f, n), Control).Text).ToArray()
            End Sub)
        Assert.Empty(shown)
        ' None of the four labels may be blank.
        Assert.DoesNotContain("", labels)
    End Sub

    <Fact>
    Public Sub ThePaymentTypeDialogTakesThePayStatusChosen()
        Dim items As String() = Nothing, chosen As Object = Nothing
        Dim shown As List(Of String) = PayrollGalleryTests.InMain(
            Sub(main)
                Dim f As Form = OpenFromGallery(main, "Payment Type")
                Dim list As ComboBox = CType(Field(f, "cmbPayType"), ComboBox)
                items = list.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
                list.SelectedIndex = list.FindStringExact("Paid")
                CType(Field(f, "btnOk"), Button).PerformClick()
                ' paymentType is a public field; it is read by reflection after OK.
                chosen = f.GetType().GetField("paymentType").GetValue(f)
            End Sub)
        ' The list must hold exactly Pending then Paid, in that order.
        Assert.Equal({"Pending", "Paid"}, items)
        Assert.Equal("Paid", chosen.ToString())
    End Sub

    <Fact>
    Public Sub TheReportWindowsOpenWithTheFinalisedPeriodAndTheSavedViews()
        ' A finalised period running from yesterday to tomorrow covers today, which is the period
        ' the report windows are expected to open with.
        db.Execute("HomeCo", "INSERT INTO tbl_payroll_payrollPeriod (PeriodStartDate, PeriodEndDate, finalised) VALUES ('" & Today.AddDays(-1).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(1).ToString("yyyy-MM-dd") & "', 1)")
        Dim views As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Views")
        ' An empty .repx file named "Payment Advice_Monthly" is expected to be listed as the saved
        ' view "Monthly".
        IO.Directory.CreateDirectory(views)
        IO.File.WriteAllText(IO.Path.Combine(views, "Payment Advice_Monthly.repx"), "")
        Dim finalised As Boolean, listed As String() = Nothing
        Try
            PayrollGalleryTests.InMain(Sub(main)
                                           finalised = CType(Field(OpenFromGallery(main, "Pay Sheet"), "chkFinalised"), CheckBox).Checked
                                           listed = CType(Field(OpenFromGallery(main, "Payment Advice"), "cboViews"), DevExpress.XtraEditors.ComboBoxEdit).Properties.Items.Cast(Of Object)().Select(Function(v) v.ToString()).ToArray()
                                       End Sub)
        Finally
            ' Cleanup always runs, so the period row and the Views folder are removed even when an
            ' assertion inside InMain fails.
            db.Execute("HomeCo", "DELETE FROM tbl_payroll_payrollPeriod")
            IO.Directory.Delete(views, True)
        End Try
        Assert.True(finalised)
        Assert.Equal({"Monthly"}, listed)
    End Sub

    ''' <summary>Runs control c's protected handler name (as the user's action raises it).</summary>
    Friend Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' The method is looked up by name among non-public instance methods and called with the
        ' single event argument, as raising the event from the control itself would.
        c.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub
End Class
