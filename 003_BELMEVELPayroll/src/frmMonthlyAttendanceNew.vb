' Shows a grid with one row for each employee employed during the chosen month and one column for
' each day, fills it with the daily marks stored for that month, lets the user fill marks in bulk,
' and writes them back. ShowEmployees must run first: it sets fromDate, toDate and
' iNoOfDaysInMonth and lays out the columns, and FillEmpAttendDetails, MarkAttendance and SaveData
' all depend on that state. A mark is stored as its position in Marks, and PaidPart turns it into
' the paid part of the day. Loading the form, Reset and Show Details each rebuild the grid from
' the database, so unsaved edits are lost.
Imports Landevel.UI
Imports System.ComponentModel
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports Syncfusion.Grid
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms
Imports MicrosoftOffice

<ColorScheme(ENUM_COLORSCHEME.Office2007)> _
Friend Class frmMonthlyAttendanceNew
    Implements IWindowID, IReportForm

#Region "Declarations"
    Private prevRow As Integer
    Private mstrLeave As LeaveMaster
    Private dsAttLedger As Attendance
    Private bShowDtls As Boolean
    ''' <summary>
    ''' Number of day columns and the last day shown. For example, February 2024 gives 29.
    ''' </summary>
    Private iNoOfDaysInMonth As Short
    Private iMaxDays As Short
    Private objTemp As AttendanceExtraInfo
    Private iMonth As Short
    Private iYear As Short
    Private mark As Boolean
    Private calculated As Boolean

    Private empClass As EmpTemp

    Private dtAttendance As DataTable
    Private dtEmp As DataTable
    Private dtHoliday As DataTable

    ''' <summary>
    ''' First and last day of the month on screen, both set by ShowEmployees. SaveData maps day
    ''' column d to fromDate.AddDays(d - 1), and FillEmpAttendDetails queries between them
    ''' inclusively.
    ''' </summary>
    Private fromDate, toDate As DateTime

    Private detailHT As Hashtable
    Private leaveHT As Hashtable

    Private wOff As IWeeklyOff
    Private emp As IEmployee
    Private empView As IEmployeeView

    ''' <summary>
    ''' The codes typed or shown in day cells. SaveData compares them after Trim and ToUpper, so " p
    ''' " is saved as P.
    ''' </summary>
    Private Const AB_Absent As String = "AB"
    Private Const P_Present As String = "P"
    Private Const LE_Leave As String = "LE"
    Private Const CH_CompanyHoliday As String = "CH"
    Private Const WO_WeeklyOff As String = "WO"
    Private Const HDP_HalfDayPresent As String = "HDP"
    Private Const HDA_HalfDayAbsent As String = "HDA"
    Private Const OT_OverTime As String = "OT"
    Private Const NOJ_NotJoined As String = "NJ"
#End Region

    Private Enum ERow
        Header = 1
        Details = 2
    End Enum

    ''' <summary>
    ''' Grid column layout: column ExtraInfo (1) holds the hidden EmpID, column EmpName (2) holds
    ''' the name, and day d sits at column EmpName + d, so day 15 is column 17.
    ''' </summary>
    Private Enum ECol
        PaymentInfo = 7
        ExtraInfo = 1
        EmpName = 2
    End Enum

    Private Enum LeaveCols
        LeaveID
        LeaveName
        MaxLeaves
        LeavesEarned
        UsedLeaves
        Balance
    End Enum

    Public Sub New()
        InitializeComponent()
        dsAttLedger = New Attendance()
    End Sub

    Private Sub Save()
        grd.SaveGrid()
        SaveData()
        MessageBox.Show("Attendance saved.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>The marks, in the order their index is stored (D_Attendance_Daily.MARK).</summary>
    Private Shared ReadOnly Marks As String() = {P_Present, AB_Absent, HDP_HalfDayPresent, HDA_HalfDayAbsent, LE_Leave, WO_WeeklyOff, CH_CompanyHoliday, OT_OverTime, NOJ_NotJoined}

    ''' <summary>The part of a day marked mark that is paid.</summary>
    Private Shared Function PaidPart(ByVal mark As String) As Double
        ' The Else branch pays a whole day for P, LE, WO, CH and OT, and for any other string too.
        ' SaveData never passes an unknown string, because it drops those first. For example,
        ' "HDA" gives 0.5.
        Select Case mark
            Case AB_Absent, NOJ_NotJoined : Return 0
            Case HDP_HalfDayPresent, HDA_HalfDayAbsent : Return 0.5
            Case Else : Return 1
        End Select
    End Function

    Private Sub SaveData()
        ' Each marked day is stored (replacing the day's mark kept before) with the part of the day it
        ' is paid for: present, leave, weekly off, holiday and overtime a whole day, a half day half.
        For r As Integer = 1 To grd.RowCount
            ' The EmpID is read back from the hidden column that ShowEmployees filled. CInt throws
            ' if that text is not a number.
            Dim empID As Integer = CInt(grd(r, ECol.ExtraInfo).Text)
            For day As Integer = 1 To iNoOfDaysInMonth
                ' Blanks and case are ignored, so a typed "hdp" matches HDP.
                Dim mark As String = grd(r, ECol.EmpName + day).Text.Trim().ToUpper()
                Dim index As Integer = Array.IndexOf(Marks, mark)
                ' A blank or unrecognised cell is skipped, so no InsertDailyAttendance call is
                ' made for that day.
                If index < 0 Then Continue For
                ' The day's date comes from fromDate, so day 1 is fromDate itself. The position of
                ' the mark in Marks is passed as the stored index, and PaidPart gives the paid
                ' quantity. For example, HDP on day 3 sends fromDate + 2 days, 0.5 and index 2.
                dsAttLedger.InsertDailyAttendance(fromDate.AddDays(day - 1), empID, PaidPart(mark), 0, False, index, 0, 0, False, False, 0, 0)
            Next
        Next
    End Sub

    Private Sub DeleteData()
    End Sub

    Private Sub ShowLeaveDetails()

    End Sub

    Private Sub MarkAbsent()
    End Sub

    Private Sub DisplayAttendanceEntryForm(ByVal IsLeftClick As Boolean)
    End Sub

    Private Sub FillRelatedColumns(ByVal empID As Integer, ByVal rowNo As Integer, ByVal colNo As Integer)


    End Sub

    Private Sub SetData()


    End Sub

    Private Sub FormatGrid()


    End Sub

    Private Sub FormatLeaveGrid()


    End Sub

    Private Sub EmptyFill()
    End Sub


    Private Sub CalculateSingleEmployee(ByVal rowIndex As Integer)

    End Sub


    Private Sub ShowDetails()
    End Sub

    Private Sub SetWeeklyOff(ByVal dayOfWeek As Short, ByVal rowNo As Integer)


    End Sub

    Private Sub ResetLeaveDetails(ByVal empID As Integer, ByVal classID As Integer, ByVal regDate As DateTime)
    End Sub

    Private Sub FillEmpAttendDetails()
        ' The marks stored for the month.
        dtAttendance = PayrollQuery.Table("SELECT EMP_ID, Dated, MARK FROM D_Attendance_Daily WHERE Dated >= @P0 AND Dated <= @P1", fromDate, toDate)
        For r As Integer = 1 To grd.RowCount
            ' Rows are matched on the EmpID text in the hidden column. Each row only receives days
            ' from its own employee.
            For Each day As DataRow In dtAttendance.Select("EMP_ID = " & grd(r, ECol.ExtraInfo).Text)
                Dim index As Integer = CInt(Val(day("MARK")))
                ' The cell is chosen by day of month: a row dated the 15th goes to column 17. An
                ' index outside Marks leaves the cell blank, as ShowEmployees left it. If several
                ' rows share a date, the last one written stays.
                If index >= 0 AndAlso index < Marks.Length Then grd(r, ECol.EmpName + CDate(day("Dated")).Day).Text = Marks(index)
            Next
        Next
    End Sub

    Private Sub ShowEmployees(Optional ByVal filterQuery As String = "")
        ' The employees working in the month, a row each (his EmpID hidden in the first column), with
        ' a column per day of the month.
        fromDate = New Date(dtMonthYear.Value.Year, dtMonthYear.Value.Month, 1)
        ' Last day of the month: 1 Feb 2024 plus one month is 1 Mar 2024, and minus one day gives
        ' 29 Feb.
        toDate = fromDate.AddMonths(1).AddDays(-1)
        iNoOfDaysInMonth = CShort(toDate.Day)
        ' An employee is kept when his employment overlaps the month: joined on or before its last
        ' day (@P0 = toDate) and not left before its first day (@P1 = fromDate). A null JoinDate
        ' or LeftDate counts as open-ended.
        dtEmp = PayrollQuery.Table("SELECT EmpID, FullName FROM EmployeeMaster WHERE (JoinDate IS NULL OR JoinDate <= @P0) AND (LeftDate IS NULL OR LeftDate >= @P1) ORDER BY FullName", toDate, fromDate)
        ' Two fixed columns plus one for each day, so a 31-day month gives 33 columns.
        grd.ColCount = ECol.EmpName + iNoOfDaysInMonth
        grd.RowCount = dtEmp.Rows.Count
        ' Width 0 hides the EmpID column while keeping its text readable by SaveData and
        ' FillEmpAttendDetails.
        grd.ColWidths(ECol.ExtraInfo) = 0
        grd.ColWidths(ECol.EmpName) = 160
        grd(0, ECol.EmpName).Text = "Employee"
        For day As Integer = 1 To iNoOfDaysInMonth
            grd(0, ECol.EmpName + day).Text = CStr(day)
            grd.ColWidths(ECol.EmpName + day) = 34
        Next
        For r As Integer = 1 To dtEmp.Rows.Count
            grd(r, ECol.ExtraInfo).Text = CStr(dtEmp.Rows(r - 1)("EmpID"))
            grd(r, ECol.EmpName).Text = CStr(dtEmp.Rows(r - 1)("FullName"))
            ' Only the name is locked; day cells stay editable for typing marks.
            grd(r, ECol.EmpName).ReadOnly = True
            For day As Integer = 1 To iNoOfDaysInMonth
                ' Day cells are cleared so that marks from the previous month or previous load do
                ' not remain where the database has none.
                grd(r, ECol.EmpName + day).Text = ""
            Next
        Next
        FillEmpAttendDetails()
    End Sub

    Private Sub MarkAttendance()
        ' The mark chosen goes on each employee's days: only those not marked yet, or all of them.
        If cmbStatus.SelectedIndex < 0 Then Return
        For r As Integer = 1 To grd.RowCount
            For day As Integer = 1 To iNoOfDaysInMonth
                ' cmbChoice index 1 overwrites every day, and any other choice fills blank days
                ' only. cmbStatus.SelectedIndex indexes Marks directly, so the combo items must
                ' follow the order of Marks.
                If cmbChoice.SelectedIndex = 1 OrElse grd(r, ECol.EmpName + day).Text.Trim() = "" Then grd(r, ECol.EmpName + day).Text = Marks(cmbStatus.SelectedIndex)
            Next
        Next
    End Sub

    Private Sub SetDayDetails()
    End Sub

    Private Sub FilterEmployees()

    End Sub

    Private Sub ResetData()
    End Sub

    Private Sub ExportToExcel()

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return False
    End Function

    Private Function IsAnyEmployeeSelected() As Boolean

        Return False
    End Function

    Private Function EmployeeExists(ByVal filterQry As String) As Boolean


        Return False
    End Function

    Private Function GetEmployeeData(ByVal rowID As Integer) As EmpData
        Return Nothing

    End Function

    Private Function IsWeeklyOffDay(ByVal currentDate As DateTime, ByVal EmpID As Integer) As Boolean


        Return False

    End Function

    Private Function IsWeeklyOffRow(ByVal dayName As String, ByVal day As Integer, ByVal emp As IEmployee) As Boolean

        Return False
    End Function

    Private Sub frmMonthlyAttendanceNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens on the first of the current month. Status 0 is P, and choice 0 fills blank days
        ' only.
        dtMonthYear.Value = New Date(Today.Year, Today.Month, 1)
        cmbStatus.SelectedIndex = 0
        cmbChoice.SelectedIndex = 0
        ' Builds the grid and loads stored marks for that month.
        ShowEmployees()
    End Sub

    Private Sub frmMonthlyAttendanceNew_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub
    Private Sub grd_CheckBoxClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub


    Private Sub grd_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub dtMonthYear_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BarShowDetails_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarFilter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarReset_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarReset.ItemClick
        ' Reset reloads the month from the database, discarding edits that have not been saved.
        ShowEmployees()
    End Sub

    Private Sub BarSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSave.ItemClick
        ' Writes every recognised day cell through SaveData, then confirms with a message box.
        Save()
    End Sub

    Private Sub BarClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarClose.ItemClick
        Close()
    End Sub

    Private Sub btnLegends_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private legendOpened As Boolean


    Private Sub OnLegendFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMark.Click
        MarkAttendance()
    End Sub

    Private Sub btnShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowDetails.Click
        ' Rebuilds the grid for the month now chosen in dtMonthYear.
        ShowEmployees()
    End Sub


    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' The window identifier reported through IWindowID for this form.
        Return BELMEVEL.WID.Payroll.Others.MonthlyAttendance
    End Function

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize

    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Nothing
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

    End Sub


    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam


    End Sub
    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' RefreshReport delegates to UpdateReport and passes nothing on from sender.
        UpdateReport()
    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport


    End Sub

End Class
