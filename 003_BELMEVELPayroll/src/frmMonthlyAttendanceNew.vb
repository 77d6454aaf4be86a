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

    Private fromDate, toDate As DateTime

    ''' <summary>
    ''' Hashtable keys and values are untyped Object. A lookup must use the same key type that was
    ''' added, because a boxed Integer 5 and a boxed Long 5 are different keys.
    ''' </summary>
    Private detailHT As Hashtable
    Private leaveHT As Hashtable

    Private wOff As IWeeklyOff
    Private emp As IEmployee
    Private empView As IEmployeeView

    ''' <summary>
    ''' These are the literal status codes. Any text compared against them must match them exactly,
    ''' and HDP and HDA are three characters where the others are two.
    ''' </summary>
    Private Const AB_Absent As String = "AB"
    Private Const P_Present As String = "P"
    Private Const LE_Leave As String = "LE"
    Private Const CH_CompanyHoliday As String = "CH"
    Private Const WO_WeeklyOff As String = "WO"
    Private Const HDP_HalfDayPresent As String = "HDP"
    Private Const HDA_HalfDayAbsent As String = "HDA"
    Private Const OT_OverTime As String = "OT"
    ''' <summary>
    ''' The code is "NJ", two letters, even though the constant name reads NOJ.
    ''' </summary>
    Private Const NOJ_NotJoined As String = "NJ"
#End Region

    ''' <summary>
    ''' Row numbers here start at 1, so Header is row 1 and Details row 2.
    ''' </summary>
    Private Enum ERow
        Header = 1
        Details = 2
    End Enum

    ''' <summary>
    ''' Values are explicit and out of declaration order: ExtraInfo is column 1, EmpName column 2,
    ''' PaymentInfo column 7. Reordering members keeps these numbers, but changing a value moves the
    ''' column every ECol reader uses.
    ''' </summary>
    Private Enum ECol
        PaymentInfo = 7
        ExtraInfo = 1
        EmpName = 2
    End Enum

    ''' <summary>
    ''' Members have no explicit values, so they count from 0: LeaveID is 0 and Balance is 5.
    ''' Inserting or reordering a member shifts the index of every later one.
    ''' </summary>
    Private Enum LeaveCols
        LeaveID
        LeaveName
        MaxLeaves
        LeavesEarned
        UsedLeaves
        Balance
    End Enum

    Public Sub New()
    End Sub

    Private Sub Save()
    End Sub

    Private Sub SaveData()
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
    End Sub

    Private Sub ShowEmployees(Optional ByVal filterQuery As String = "")


    End Sub

    Private Sub MarkAttendance()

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

    Private Sub frmMonthlyAttendanceNew_Load(ByVal sender As Object, ByVal e As System.EventArgs)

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

    Private Sub BarReset_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)


    End Sub

    Private Sub BarClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub btnLegends_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private legendOpened As Boolean


    Private Sub OnLegendFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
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
        UpdateReport()
    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport


    End Sub

End Class
