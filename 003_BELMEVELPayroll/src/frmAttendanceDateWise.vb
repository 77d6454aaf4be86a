' Shows one month of attendance for the selected employees in an editable grid and writes the days
' back to the payroll store. SetDataTable builds the shared table dt from each employee's stored
' month: one "Work Days " row per calendar day, then five summary rows. UpdateDataSource binds dt,
' and CustomizeGrid then walks the bound rows to fill class work hours and copy helper values into
' the visible columns. Every rebuild keeps that order (table, binding, CustomizeGrid), because
' CustomizeGrid reads rows through GridView1. Employee extra info stored under string keys such as
' "WORK-HOURS-OBJ" carries values from table building to saving.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports Common
Imports LordaDex.Payroll

<ColorScheme(ENUM_COLORSCHEME.BLUE)> _
Friend Class frmAttendanceDateWise

    Enum ECol
        EmpName = 1
        Absent = 2
        InTime = 3
        OutTime = 4
        UnitsProduced = 5
        WorkingHrs = 6
    End Enum

    ''' <summary>
    ''' These names serve twice: as column names in dt and as the Parameter value of an employee's
    ''' summary rows.
    ''' </summary>
    Const TotalWorkingHours As String = "Total Working Hours"
    Const InTime As String = "In Time"
    Const OutTime As String = "Out Time"
    Const UnitsProducedSold As String = "Units Produced/Sold"
    Const Absent As String = "Absent"

    Private view As IEmployeeView
    ''' <summary>
    ''' Rebuilt by SetDataTable, bound by UpdateDataSource and read row by row by SaveAttendance.
    ''' </summary>
    Private dt As DataTable
    Private prevDate As DateTime
    Private day As DayOfWeek
    Private IsCompanyHoliday As Boolean

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub frmAttendanceDateWise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            setCellColor(GridView1)
            view = New clsEmployeeControl
            ' The month must be set before SetDataTable, because the picker's month decides which
            ' days become rows.
            dtMonthYear.Value = ValleVik.CurrPayPeriod.PeriodStartDate
            SetDataTable()
            UpdateDataSource()
            CustomizeGrid()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every editor validation, so CustomizeGrid reapplies class hours each time a cell
    ''' edit is checked.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Try
            setCellColor(GridView1)
            CustomizeGrid()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rgBasedOn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgBasedOn.SelectedIndexChanged
        Try

            ' Rebuilding from the store discards any unsaved edits in the grid.
            SetDataTable()
            UpdateDataSource()
            setCellColor(GridView1)
            CustomizeGrid()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Fires when the month picker loses focus; the whole grid is rebuilt for the month now chosen.
    ''' </summary>
    Private Sub dtMonthYear_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtMonthYear.Validating
        Try
            SetDataTable()
            UpdateDataSource()
            setCellColor(GridView1)
            CustomizeGrid()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NavBarSave_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarSave.LinkClicked
        Try
            ' Grid values are reapplied before the save prompt, so the rows read by SaveAttendance
            ' have passed through CustomizeGrid.
            CustomizeGrid()
            SaveData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NavBarClose_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarClose.LinkClicked
        Try
            ResetData()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NavBarDelete_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarDelete.LinkClicked
        Try
            CustomizeGrid()
            DeleteData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NavBarExport_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarExport.LinkClicked
        Try
            ' CustomizeGrid runs first so that the exported sheet carries the same class hours the
            ' grid shows.
            CustomizeGrid()
            ExportData()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ResetData()
            Me.Close()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveData()
        If cEmp Is Nothing Then
            MsgBox("Please select an employee before you Save!", MsgBoxStyle.Information)
        End If

        ' Declining clears the current selection fields through ResetData, and nothing is written.
        If (MessageBox.Show("Do You Want To Save Attendance?", "Payroll DB - Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            SaveAttendance()
        Else
            ResetData()
        End If
    End Sub

    Private Sub DeleteData()

        If (Not cEmp Is Nothing) Then
            ' Permission is checked before the row count or the confirmation, so a user without
            ' delete rights never sees the prompt.
            If Not ValleVik.CanDeleteData Then
                MessageBox.Show("You do not have access to delete data.")
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            If (GridView1.RowCount > 0) Then
                If (MessageBox.Show("Are you sure you want to delete the current record(s)?", "Payroll DB - Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    Delete()
                End If
            End If

        Else
            MessageBox.Show("No employee is selected.  Please select an existing employee that you want to delete, or use the ""Add Employee Details"" task to add a new employee.")
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Catches Delete pressed anywhere on the form, including while the grid has focus, and runs
    ''' the same checks as DeleteData.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Delete Then
            If (Not cEmp Is Nothing) Then
                If Not ValleVik.CanDeleteData Then
                    MessageBox.Show("You do not have access to delete data.")
                    Me.Cursor = Cursors.Arrow
                    ' Exit Function returns False and skips the base call, so the key goes no
                    ' further once a message has been shown.
                    Exit Function
                End If
                If (GridView1.RowCount > 0) Then
                    If (MessageBox.Show("Are you sure you want to delete the current record(s)?", "Payroll DB - Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                        Delete()
                    End If
                End If

            Else
                MessageBox.Show("No employee is selected.  Please select an existing employee that you want to delete, or use the ""Add Employee Details"" task to add a new employee.")
                Me.Cursor = Cursors.Arrow
                Exit Function
            End If
        End If
        ' Reached after a confirmed or declined delete and for every other key, so the key still
        ' gets its normal handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Replaces dt with a fresh table each call. Rows exist only for employees returned by
    ''' GetSelectedEmployees.
    ''' </summary>
    Private Sub SetDataTable()
        dt = New DataTable()

        ' Columns created without a type hold strings, so Date and the times are kept as text.
        dt.Columns.Add(New DataColumn("ParentID"))
        dt.Columns.Add(New DataColumn("Date"))
        dt.Columns.Add(New DataColumn("Parameter"))
        dt.Columns.Add(New DataColumn("EmployeeName"))
        ' What a day shows and takes (Absent ticked, times as hh:mm), and, under the names
        ' CustomizeGrid reads, the same values.
        dt.Columns.Add(New DataColumn(Absent, GetType(Boolean)))
        dt.Columns.Add(New DataColumn(InTime))
        dt.Columns.Add(New DataColumn(OutTime))
        dt.Columns.Add(New DataColumn(TotalWorkingHours))
        dt.Columns.Add(New DataColumn(UnitsProducedSold))
        dt.Columns.Add(New DataColumn("DayIsHoliday", GetType(Boolean)))
        ' The bracketed expressions are needed because the source names contain spaces and, in
        ' "Units Produced/Sold", a slash. Expression columns are read-only and follow their source
        ' column.
        dt.Columns.Add(New DataColumn("InTime", GetType(String), "[" & InTime & "]"))
        dt.Columns.Add(New DataColumn("OutTime", GetType(String), "[" & OutTime & "]"))
        dt.Columns.Add(New DataColumn("WorkingHours", GetType(String), "[" & TotalWorkingHours & "]"))
        dt.Columns.Add(New DataColumn("UnitsProduced", GetType(String), "[" & UnitsProducedSold & "]"))

        Dim lst As List(Of IEmployee) = GetSelectedEmployees()
        For Each emp As IEmployee In lst
            ' One instance per employee is changed for each day and passed again for every row.
            ' The last call therefore passes the values of the month's last day.
            Dim extraInfo As New AttendanceExtraInfo()
            extraInfo.DayIsHoliday = False
            extraInfo.ProductID = -1 : extraInfo.UnitsProduced = -1 : extraInfo.CustomerID = -1

            Dim dateAccessor As New AttendanceDateAccessor(emp.ID, dtMonthYear.Value)
            Dim table As System.Data.DataTable = dateAccessor.GetData()

            ' This loop variable hides the form's day field inside the loop.
            For Each day As DateTime In CommonFuncs.GetDaysInMonth(dtMonthYear.Value)
                extraInfo.DayIsHoliday = IsHoliday(day)
                extraInfo.Weekday = day.DayOfWeek
                Dim drDay As DataRow = dt.NewRow()
                drDay("ParentID") = emp.ID 'set parentID
                drDay("Date") = day.ToShortDateString

                ' The trailing space is part of the key: CustomizeGrid, SaveAttendance and
                ' SaveAttendanceDetails compare against "Work Days " exactly.
                drDay("Parameter") = "Work Days "
                drDay("EmployeeName") = emp.Name
                drDay("DayIsHoliday") = extraInfo.DayIsHoliday
                FillStoredDay(drDay, table, day)
                StoreEmployeeData(emp, extraInfo)

                dt.Rows.Add(drDay)
            Next

            ' After the days come five summary rows carrying only ID, date, parameter and name.
            ' For a 30-day month that gives 35 rows per employee.
            Dim drInTime As DataRow = dt.NewRow()
            drInTime("ParentID") = emp.ID
            drInTime("Date") = dtMonthYear.Value.ToShortDateString
            drInTime("Parameter") = InTime
            drInTime("EmployeeName") = ""
            StoreEmployeeData(emp, extraInfo)

            dt.Rows.Add(drInTime)

            Dim drOutTime As DataRow = dt.NewRow()
            drOutTime("ParentID") = emp.ID
            drOutTime("Date") = dtMonthYear.Value
            drOutTime("Parameter") = OutTime
            drOutTime("EmployeeName") = ""
            StoreEmployeeData(emp, extraInfo)

            dt.Rows.Add(drOutTime)

            Dim drworktime As DataRow = dt.NewRow()
            drworktime("ParentID") = emp.ID
            drworktime("Date") = dtMonthYear.Value
            drworktime("Parameter") = TotalWorkingHours
            drworktime("EmployeeName") = emp.Name
            StoreEmployeeData(emp, extraInfo)

            dt.Rows.Add(drworktime)

            Dim drunitsproduced As DataRow = dt.NewRow()
            drunitsproduced("ParentID") = emp.ID
            drunitsproduced("Date") = dtMonthYear.Value
            drunitsproduced("Parameter") = UnitsProducedSold
            drunitsproduced("EmployeeName") = emp.Name
            StoreEmployeeData(emp, extraInfo)

            dt.Rows.Add(drunitsproduced)

            Dim drAbsent As DataRow = dt.NewRow()
            drAbsent("ParentID") = emp.ID
            drAbsent("Date") = dtMonthYear.Value
            drAbsent("Parameter") = Absent
            drAbsent("EmployeeName") = emp.Name
            StoreEmployeeData(emp, extraInfo)

            dt.Rows.Add(drAbsent)

        Next
    End Sub

    ''' <summary>What is stored for day (rows of the employee's month, stored): absent when
    ''' unpaid, the in and out time and the hours between.</summary>
    Private Sub FillStoredDay(ByVal drDay As DataRow, ByVal stored As DataTable, ByVal day As DateTime)
        ' Matches only when day carries no time of day. If the store has two rows for one date,
        ' the first is used.
        Dim found As DataRow = stored.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Convert.ToDateTime(r("Dated")).Date = day)
        ' With no stored row the day stays blank: Absent is null, which SaveAttendance treats as
        ' present.
        If found Is Nothing Then Return
        ' A stored Result of 0 ticks Absent; a null or any non-zero Result leaves it unticked.
        drDay(Absent) = Not IsDBNull(found("Result")) AndAlso Convert.ToDecimal(found("Result")) = 0
        ' Absent is already set by this point, so a day with a missing in or out time still shows
        ' its absence.
        If IsDBNull(found("InTime")) OrElse IsDBNull(found("OutTime")) Then Return
        drDay(InTime) = Convert.ToDateTime(found("InTime")).ToString("HH:mm")
        drDay(OutTime) = Convert.ToDateTime(found("OutTime")).ToString("HH:mm")
        ' For example, 09:00 to 17:30 gives "8.5", and 09:00 to 17:20 gives 8.333…, which shows as
        ' "8.33".
        drDay(TotalWorkingHours) = (Convert.ToDateTime(found("OutTime")) - Convert.ToDateTime(found("InTime"))).TotalHours.ToString("0.##")
    End Sub

    Private Sub StoreEmployeeData(ByVal emp As IEmployee, ByVal obj As AttendanceExtraInfo)
        emp.SetExtraInfo("WORK-HOURS-OBJ", obj)

        'set weekly off row
        emp.SetExtraInfo("OFF-PARAMETER", "Work Days ")
    End Sub

    Private Function IsWeeklyOff(ByVal emp As IEmployee) As Boolean
        ' DirectCast fails with an exception if the stored value is another type. If nothing is
        ' stored, reading DayIsHoliday fails.
        Return DirectCast(GetExtraInfo(emp.ID, "WORK-HOURS-OBJ"), AttendanceExtraInfo).DayIsHoliday
    End Function

    Private Function WeeklyOffRow(ByVal dayName As Integer, ByVal emp As IEmployee) As Boolean
        ' Enum.Parse is case-sensitive here and throws for a value that is not a DayOfWeek name.
        ' The comparison is numeric.
        Return dayName = [Enum].Parse(GetType(DayOfWeek), emp.GetExtraInfo("OFF-DAYNAME").ToString())
    End Function

    ''' <summary>Binds the table; its helper columns (the employee's ID, the holiday flag and the day's
    ''' values under the names CustomizeGrid reads) are not shown.</summary>
    Private Sub UpdateDataSource()
        grd.DataSource = dt
        For Each name As String In New String() {"ParentID", "DayIsHoliday", "InTime", "OutTime", "WorkingHours", "UnitsProduced"}
            ' Columns are looked up by field name, and a name the view has no column for is
            ' skipped.
            If GridView1.Columns(name) IsNot Nothing Then GridView1.Columns(name).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' TryCast returns Nothing when the employee does not implement IEmployeeClassDetails; CustomizeGrid
    ''' then takes class 0 (no class).
    ''' </summary>
    Private Function StoreEmployeeClassDetails(ByVal emp As IEmployee) As IEmployeeClassDetails
        Return TryCast(emp, IEmployeeClassDetails)


    End Function

    Private Sub CustomizeGrid()
        ' Walks the view's rows by index, from 0 to RowCount - 1, taking each one's DataRow.
        Dim k As Integer = 0

        Dim parentID As Integer = 0
        While k <= GridView1.RowCount - 1
            Dim dr As DataRow = GridView1.GetDataRow(k)

            'set parent id
            If Object.Equals(dr("ParentID"), DBNull.Value) Then
                ' A row without ParentID keeps the previous row's employee; the conversion leaves
                ' the value unchanged.
                parentID = Convert.ToInt32(parentID)
            Else
                parentID = Convert.ToInt32(dr("ParentID"))
            End If

            ' Writes each row's own name and date back as strings.
            GridView1.SetRowCellValue(k, "EmployeeName", dr("EmployeeName").ToString())
            GridView1.SetRowCellValue(k, "Date", dr("Date").ToString())


            If (ValleVik.IsSalaryOnProductionBasis = True) Then
                ' On production basis, the day's units are copied from the mirror column into the
                ' visible one.
                If dr("Parameter").ToString = "Work Days " Then
                    GridView1.SetRowCellValue(k, UnitsProducedSold, dr("UnitsProduced"))
                End If


            End If
            If dr("Parameter").ToString() = "Work Days " Then

                Dim curEmp As IEmployee = GetEmployee(parentID)
                Dim cd As IEmployeeClassDetails = StoreEmployeeClassDetails(curEmp)
                ' Employees without class details use class 0, and the work hours are looked up
                ' for that class and the row's weekday.
                Dim classId As Integer = If(cd Is Nothing, 0, cd.CompanyClassID)
                Dim weekdayName As DayOfWeek = Convert.ToDateTime(dr("Date")).DayOfWeek
                Dim WorkHoursAccesor As New AttendanceWorkHoursAccessor(classId, weekdayName)
                If dr("DayIsHoliday") = False Then

                    ' Class hours replace the stored in and out times only when the class ID
                    ' differs from LoggedInEmployee.ID and the setting is on. Because
                    ' CustomizeGrid reruns on validation, save, delete and export, typed times on
                    ' such rows are overwritten each time. `And` evaluates both sides.
                    If (Not classId = LoggedInEmployee.ID And ValleVik.IsWorkHoursApplicablefromClass = True) Then
                        GridView1.SetRowCellValue(k, InTime, WorkHoursAccesor.InTime)
                        GridView1.SetRowCellValue(k, OutTime, WorkHoursAccesor.OutTime)
                        GridView1.SetRowCellValue(k, TotalWorkingHours, WorkHoursAccesor.TotalWorkHour)

                    Else

                        ' The mirror columns follow the visible ones, so this branch writes the
                        ' same values back.
                        GridView1.SetRowCellValue(k, InTime, dr("InTime"))
                        GridView1.SetRowCellValue(k, OutTime, dr("OutTime"))
                        GridView1.SetRowCellValue(k, TotalWorkingHours, dr("WorkingHours"))

                    End If

                Else
                    ' Holidays never take class hours; their values, including Absent, are written
                    ' back as they are.
                    GridView1.SetRowCellValue(k, InTime, dr("InTime"))
                    GridView1.SetRowCellValue(k, OutTime, dr("OutTime"))
                    GridView1.SetRowCellValue(k, TotalWorkingHours, dr("WorkingHours"))
                    GridView1.SetRowCellValue(k, Absent, dr("Absent"))

                End If
            End If

            k += 1
        End While
    End Sub


    ''' <summary>
    ''' Returns through ByRef. An ID matching eEmp.wholeTeam gives Team, eEmp.allEmployee gives
    ''' Group, and any other ID gives Employee.
    ''' </summary>
    Private Sub SetMarkType(ByVal empID As Integer, ByRef mark As Enums.eMarkType)
        If empID = eEmp.wholeTeam Then
            mark = Enums.eMarkType.Team
        ElseIf empID = eEmp.allEmployee Then
            mark = Enums.eMarkType.Group
        Else
            mark = Enums.eMarkType.Employee
        End If
    End Sub

    ''' <summary>
    ''' Stores each listed employee's days (the "Work Days " rows) in place of what was stored for them:
    ''' a day ticked Absent unpaid, any other paid (Attendance.InsertDailyAttendance).
    ''' </summary>
    Private Sub SaveAttendance()

        If (Not IsValid()) Then
            MessageBox.Show("Invalid data entered can not save, please enter valid data", "Payroll DB -Save", MessageBoxButtons.OK, MessageBoxIcon.[Error])
            Exit Sub
        End If

        Dim mark As Enums.eMarkType
        Dim attendance As New BELMEVEL.Payroll.Attendance()
        StoreDataTable = dt
        For Each dr As DataRow In dt.Rows
            ' Summary rows are skipped; only day rows are saved.
            If dr("Parameter").ToString() <> "Work Days " Then Continue For
            Dim parentID As Integer = Convert.ToInt32(dr("ParentID"))
            Dim day As DateTime = Convert.ToDateTime(dr("Date"))
            ' A null Absent cell, as on a day with nothing stored, counts as present.
            Dim isAbsent As Boolean = Not IsDBNull(dr(Absent)) AndAlso CBool(dr(Absent))
            SetMarkType(parentID, mark)
            ' The employee and date select the day's existing record, whose details are removed
            ' before the new record is inserted.
            Dim dailyID As Object = PayrollQuery.Scalar("SELECT ID FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated = @P1", parentID, day)
            If dailyID IsNot Nothing Then attendance.DeleteAttendanceDetails(CInt(dailyID))
            ' The third argument is 0 for absent and 1 for present, and the sixth is the reverse.
            ' The remaining arguments are fixed zeros and flags.
            attendance.InsertDailyAttendance(day, parentID, If(isAbsent, 0, 1), 0, False, If(isAbsent, 1, 0), 0, 0, False, ValleVik.IsSalaryOnProductionBasis, 0, 0)
            ' The ID is read again to find the record just inserted. If none is found,
            ' CInt(Nothing) passes 0.
            dailyID = PayrollQuery.Scalar("SELECT ID FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated = @P1", parentID, day)
            SaveAttendanceDetails(ValleVik.IsSalaryOnProductionBasis, dr, If(isAbsent, 0, 1), mark, parentID, CInt(dailyID))
        Next dr
    End Sub

    Private Sub SaveAttendanceDetails(ByVal IsSalaryOnProductionBasis As Boolean, ByVal dr As DataRow, ByVal result As Decimal, ByVal mark As Enums.eMarkType, ByVal parentID As Int32, ByVal dailyID As Integer)


        Dim attendanceAccessorChild As IAttendanceDtlNewAccesor

        ' Off production basis, no detail record is written.
        If IsSalaryOnProductionBasis = True Then
            If dr("Parameter").ToString() = "Work Days " Then
                ' The lookup takes only the employee ID and key, not the day, so every day of one
                ' employee gets the same times and hours.
                Dim obj As AttendanceExtraInfo = CType(GetExtraInfo(parentID, "WORK-HOURS-OBJ"), AttendanceExtraInfo)


                ' In time, out time and work hours come from the WORK-HOURS-OBJ object, not from
                ' the row; only Date and UnitsProduced come from the row, and UnitsProduced must
                ' hold a number for CDec. They are stored under the day's attendance record.
                attendanceAccessorChild = New AttendanceDtlNewAccesor(dailyID, Convert.ToDateTime(dr("Date")), obj.InTime, obj.OutTime, obj.WorkHours, GetUserID, -1, mark, -1, -1, CDec(dr("UnitsProduced")))

                ' The detail record is written under dailyID, the day's record that SaveAttendance
                ' has just inserted.
                attendanceAccessorChild.Save()
            End If
        End If
    End Sub



    Private Function IsValid() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Sets the four selection fields to Nothing; called when the form closes and when a save is
    ''' declined.
    ''' </summary>
    Private Sub ResetData()
        cEmp = Nothing
        cGM = Nothing
        cG = Nothing
        cED = Nothing
    End Sub

    Private Sub Delete()

    End Sub

    ''' <summary>Saves the grid's rows as the Excel sheet the user names.</summary>
    Private Sub ExportData()
        ' The suggested name carries the picker's month name and year, and the filter offers only
        ' .xls files.
        Using dlg As New SaveFileDialog With {.Filter = "Microsoft Excel Worksheets|*.xls", .FileName = "Date-wise Attendance " & dtMonthYear.Value.ToString("MMMM yyyy") & ".xls"}
            ' Cancelling the dialog writes nothing. Otherwise the grid view's rows are exported to
            ' the chosen file.
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then GridView1.ExportToXls(dlg.FileName)
        End Using
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Try


        Catch ex As Exception

        End Try
    End Sub

End Class
