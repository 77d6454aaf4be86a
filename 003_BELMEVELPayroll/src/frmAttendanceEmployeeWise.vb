' Shows one employee's attendance for a month as a grid with a row per day, and writes it back or
' deletes it. On load the month picker is set to today and the employee list is filled. Picking an
' employee or pressing OK runs SetEmployee, which records empID, rebuilds dt from the stored daily
' records and binds dt to the grid. Save and Delete act only once an employee is set and dt
' exists. Both use the dates of the last rebuild (dt's rows, fromDate and toDate), not the month
' the picker shows now.
Option Explicit On
#Region "Namespace"
Imports Common.clsGeneral
Imports DORLEVIA
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports Common
Imports System.Data.SqlClient
Imports Common.Extensions
Imports Common.LocalizedCultureInfo
Imports DevExpress.XtraPrinting
#End Region

<ColorScheme(900)> _
Partial Friend Class frmAttendanceEmployeeWise
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Member Variables & Enums"
    ''' <summary>
    ''' Set by SetDataTable to the number of the month's last day, e.g. 29 for a February in a leap
    ''' year, and bounds the row loop.
    ''' </summary>
    Dim iNoOfDaysInMonth As Integer
    Dim iMonth As Integer
    Dim iYear As Integer
    ''' <summary>
    ''' The grid's source, rebuilt by each SetDataTable; it stays Nothing until an employee is first
    ''' set, which SaveData and DeleteData check.
    ''' </summary>
    Dim dt As DataTable
    Private empClass As IEmployeeClassDetails

    Dim newStyle As DevExpress.Utils.AppearanceDefault
    Dim companyHolidayStyle As DevExpress.Utils.AppearanceDefault

    Private emp As IEmployee
    ''' <summary>The employee (EmpID) whose days the grid shows; 0 before one is chosen.</summary>
    Private empID As Integer
    Private view As IEmployeeView

    'variable to store from and to dates for month
    Dim fromDate As Date
    Dim toDate As Date

    ''' <summary>
    ''' Members take the values 0 through 6 in declaration order, so Day is 0 and WorkingHrs is 6.
    ''' Inserting or reordering a member shifts every value after it.
    ''' </summary>
    Private Enum ECol
        Day
        [Date]
        Absent
        InTime
        OutTime
        UnitsProducedSold
        WorkingHrs
    End Enum

#End Region

#Region "Constants"
    ''' <summary>
    ''' Column names of dt; the same strings index the DataRow cells in SetDataTable and
    ''' SaveAttendance, so changing one changes which column both read and write.
    ''' </summary>
    Const TotalWorkingHours = "Total Working Hours"
    Const InTime = "In Time"
    Const OutTime = "Out Time"
    Const UnitsProducedSold = "Units Produced/Sold"
    Const Absent = "Absent"
    Const CompanyHoliday = "IsCompanyHoliday"
    Const IsWeeklyOff = "IsWeeklyOff"
#End Region

#Region "Form constrcuture and close"


    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAttendanceEmployeeWise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before the list is filled so that a SetEmployee run while the list binds builds the
        ' current month.
        dtMonthYear.Value = Today
        FillListBox()
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)

    End Sub

    Private Sub GridView1_CustomRowCellEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)

    End Sub

    Private Sub MarkAbsent(ByVal row As Integer, ByVal IsAbsent As Boolean)

    End Sub


    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)

    End Sub

    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)

    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>Choosing an employee, or Show, lists the employee's days of the month.</summary>
    Private Sub lstEmp_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEmp.SelectedValueChanged
        SetEmployee()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SetEmployee()
    End Sub


    Private Sub dtMonthYear_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#Region " Navigation Bar Methods "
    Private Sub NavBarSave_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarSave.LinkClicked
        SaveData()
    End Sub

    Private Sub NavBarClose_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub NavBarDelete_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarDelete.LinkClicked
        DeleteData()
    End Sub

    Private Sub NavBarExport_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Function MarkWeeklyOffRow(ByVal dayName As String, ByVal row As Integer) As Boolean

        Return False

    End Function

    Private Function IsWeeklyOffRow(ByVal dayName As String, ByVal day As Integer) As Boolean

        Return False

    End Function

    Private Sub SaveData()
        ' With no chosen employee or no built table there is nothing to act on, so the method
        ' returns without a message.
        If empID = 0 OrElse dt Is Nothing Then Return
        SaveAttendance()
        MessageBox.Show("Attendance saved.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DeleteData()
        If empID = 0 OrElse dt Is Nothing Then Return
        ' Only a Yes answer deletes; the name shown is the label SetEmployee set.
        If MessageBox.Show("Delete the attendance of " & lblEmployeeName.Text & " for the month?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then Delete()
    End Sub

    ''' <summary>
    ''' The base handles the form's shortcuts; a key it does not handle goes on to the focused
    ''' control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region " GridBind & Customization & SaveData Routines "

    ''' <summary>The employees, by name (EmpID the value).</summary>
    Private Sub FillListBox()
        ' The members are set before DataSource so that, once bound, SelectedValue is the EmpID
        ' rather than the row object that SetEmployee skips.
        lstEmp.DisplayMember = "FullName"
        lstEmp.ValueMember = "EmpID"
        lstEmp.DataSource = PayrollQuery.Table("SELECT EmpID, FullName FROM EmployeeMaster ORDER BY FullName")
    End Sub

    Private Sub StoreEmployeeClassDetails()

    End Sub

    ''' <summary>
    ''' Callers that leave out the argument pass False.
    ''' </summary>
    Private Sub SetDataTable(Optional ByVal StoreEmpClassDetails As Boolean = False)
        ' A row per day of the month, with what is stored for the employee that day.
        fromDate = New Date(dtMonthYear.Value.Year, dtMonthYear.Value.Month, 1)
        ' Going forward a month and back a day lands on the last day whatever the month's length:
        ' for a leap-year February, the first of March less one day is the 29th.
        toDate = fromDate.AddMonths(1).AddDays(-1)
        iNoOfDaysInMonth = toDate.Day
        dt = New DataTable()
        ' The column order matches the values Rows.Add passes by position: day name, date, Absent
        ' flag; the later columns start as DBNull.
        dt.Columns.Add("Day")
        dt.Columns.Add("Date", GetType(Date))
        dt.Columns.Add(Absent, GetType(Boolean))
        dt.Columns.Add(InTime)
        dt.Columns.Add(OutTime)
        dt.Columns.Add(UnitsProducedSold)
        dt.Columns.Add(TotalWorkingHours)
        ' One query fetches the whole month; the LEFT JOIN still returns a daily record that has
        ' no in/out details, with DBNull times, and returns a record with several detail rows once
        ' per detail.
        Dim stored As DataTable = PayrollQuery.Table("SELECT a.Dated, a.RESULT, d.InTime, d.OutTime FROM D_Attendance_Daily a LEFT JOIN D_Attendance_Details d ON d.D_Attendance_DailyID = a.ID WHERE a.EMP_ID = @P0 AND a.Dated >= @P1 AND a.Dated <= @P2", empID, fromDate, toDate)
        For day As Integer = 0 To iNoOfDaysInMonth - 1
            Dim d As Date = fromDate.AddDays(day)
            ' Day holds the DayOfWeek name, e.g. Monday; Absent starts False, so a day with no
            ' stored record shows as present.
            Dim dr As DataRow = dt.Rows.Add(d.DayOfWeek.ToString(), d, False)
            ' Every stored row is scanned for every day, so a 31-day month with 31 records makes
            ' 961 comparisons; where several rows match a date, later ones overwrite what earlier
            ' ones set.
            For Each s As DataRow In stored.Rows
                ' .Date drops any time part of Dated so it can equal d, which is at midnight.
                If CDate(s("Dated")).Date <> d Then Continue For
                ' A RESULT of 0 marks the day absent; any other value, such as 1 or 0.5, marks it
                ' present.
                dr(Absent) = CDec(s("RESULT")) = 0
                If Not IsDBNull(s("InTime")) Then dr(InTime) = CDate(s("InTime")).ToString("HH:mm")
                If Not IsDBNull(s("OutTime")) Then dr(OutTime) = CDate(s("OutTime")).ToString("HH:mm")
                ' Hours are Out minus In, e.g. 09:00 to 17:30 gives 8.5; the "0.##" format drops
                ' trailing zeros, so a span of eight hours shows as 8.
                If Not IsDBNull(s("InTime")) AndAlso Not IsDBNull(s("OutTime")) Then dr(TotalWorkingHours) = (CDate(s("OutTime")) - CDate(s("InTime"))).TotalHours.ToString("0.##")
            Next
        Next
    End Sub

    Private Function WeeklyOff(ByVal dayName As String, ByVal row As Integer) As Boolean

        Return False

    End Function


    Private Sub UpdateDataSource()
        ' Rebinding swaps the grid's rows for the new dt; edits in the grid land in dt, which
        ' SaveAttendance reads.
        grd.DataSource = dt
    End Sub


    Private Sub CustomizeGrid()

    End Sub


    ''' <summary>The employee chosen in the list, and his days of the month in the grid.</summary>
    Private Sub SetEmployee()
        ' Nothing selected, or a value that is still the list's row object while it binds, leaves
        ' the current employee and grid as they are.
        If lstEmp.SelectedValue Is Nothing OrElse TypeOf lstEmp.SelectedValue Is DataRowView Then Return
        empID = CInt(lstEmp.SelectedValue)
        ' The list's text is the selected FullName, its display member.
        lblEmployeeName.Text = lstEmp.Text
        SetDataTable()
        UpdateDataSource()
    End Sub

    Private Sub SetMarkType(ByVal dayName As String, ByRef mark As Integer, ByVal day As Integer)

    End Sub

    ''' <summary>
    ''' Stores each day of the grid (replacing the day's record kept before): absent unpaid, any other
    ''' day paid in full; mark is the monthly attendance's index of AB (1) or P (0).
    ''' </summary>
    Private Sub SaveAttendance()
        Dim attendance As New Attendance()
        For Each dr As DataRow In dt.Rows
            ' A cell left DBNull counts as present.
            Dim isAbsent As Boolean = Not IsDBNull(dr(Absent)) AndAlso CBool(dr(Absent))
            Dim parentID As Object = PayrollQuery.Scalar("SELECT ID FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated = @P1", empID, CDate(dr("Date")))
            If parentID IsNot Nothing Then attendance.DeleteAttendanceDetails(CInt(parentID))
            ' An absent day passes result 0 and mark 1; a present day passes 1 and 0, and
            ' SaveAttendanceDetails receives the same pair.
            attendance.InsertDailyAttendance(CDate(dr("Date")), empID, If(isAbsent, 0, 1), 0, False, If(isAbsent, 1, 0), 0, 0, False, False, 0, 0)
            ' The daily record is looked up again after the insert so the details point at its
            ' current ID; with the lookup before it, each day costs two queries.
            parentID = PayrollQuery.Scalar("SELECT ID FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated = @P1", empID, CDate(dr("Date")))
            SaveAttendanceDetails(dr, If(isAbsent, 0, 1), If(isAbsent, 1, 0), CInt(parentID))
        Next
    End Sub

    ''' <summary>The day's in and out time (hh:mm), when both are entered.</summary>
    Private Sub SaveAttendanceDetails(ByVal dr As DataRow, ByVal result As Decimal, ByVal mark As Integer, ByVal parentID As Integer)
        Dim inAt, outAt As TimeSpan
        ' TryParse reads text such as 09:00 as nine hours; an empty cell, a DBNull (whose text is
        ' empty) or other text fails, and then no details are stored although the daily record
        ' already is.
        If Not TimeSpan.TryParse(dr(InTime).ToString(), inAt) OrElse Not TimeSpan.TryParse(dr(OutTime).ToString(), outAt) Then Return
        Dim day As Date = CDate(dr("Date"))
        ' Each time is the row's date plus the parsed span, e.g. 08:30 on that day.
        Call New Attendance().InsertDailyAttendanceDetails(parentID, mark, day.Add(inAt), day.Add(outAt), False)
    End Sub



    Private Sub ResetData()

    End Sub


    ''' <summary>Removes the employee's attendance of the month.</summary>
    Private Sub Delete()
        ' Details are removed first since they refer to daily rows by D_Attendance_DailyID; both
        ' statements use the month range of the last SetDataTable.
        PayrollQuery.Scalar("DELETE FROM D_Attendance_Details WHERE D_Attendance_DailyID IN (SELECT ID FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated >= @P1 AND Dated <= @P2); DELETE FROM D_Attendance_Daily WHERE EMP_ID = @P0 AND Dated >= @P1 AND Dated <= @P2", empID, fromDate, toDate)
        ' Rebuilt from the now empty month, every day shows as present with no times.
        SetDataTable()
        UpdateDataSource()
    End Sub

    Private Function IsValid() As Boolean

        Return False

    End Function

    Private Sub ExportData()

    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

    End Sub

#End Region

End Class
