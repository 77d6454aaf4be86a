' Backs a form that imports attendance from an Excel workbook through Syncfusion XlsIO. It keeps
' the open workbook, the chosen worksheet and an ImportFromExcel helper as shared state.
' ImportFromExcel takes a worksheet in ImportEmployeeWiseAttendance and holds the employee, class
' details, year, month and date range on the instance. It raises UpdateProgress with an integer.
' The form raises its own Accept and CloseUnConditionally events, both carrying CancelEventArgs.
Imports common
Imports Syncfusion.XlsIO
Imports System.ComponentModel

Public Class frmImportFromExcel
    Public QuitUnConditionally As Boolean
    Public Event CloseUnConditionally( _
        ByVal sender As Object, ByVal e As CancelEventArgs)
    ''' <summary>
    ''' The args are passed ByRef, so a handler may replace the CancelEventArgs object itself, not
    ''' just set its Cancel property.
    ''' </summary>
    Public Event Accept(ByVal sender As Object, ByRef e As CancelEventArgs)

    Private workbook As IWorkbook
    Private sheet As IWorksheet

    Private importData As ImportFromExcel
    Private bBrowse As Boolean

    ''' <summary>
    ''' The form subscribes to its own Accept event through Handles Me.Accept.
    ''' </summary>
    Private Sub frmImportFromExcel_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept

    End Sub

    Private Sub frmImportFromExcel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmImportFromExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub AccessDenied()

    End Sub

    Private Function VerifySecurity() As Boolean

    End Function

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

    End Sub

    Private Sub txtPath_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPath.Validating

    End Sub

    Private Sub Import()

    End Sub

    Private Function IsValidPath() As Boolean

    End Function

    Private Sub ImportDataFromExcel()

    End Sub

    Private Sub InvalidateProgressBarForAttendance(ByVal progress As Integer)

    End Sub

    ''' <summary>
    ''' Overriding ProcessCmdKey sees keystrokes before the focused control does; returning True
    ''' marks a key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean

    End Function
End Class

Public Class ImportFromExcel
    ''' <summary>
    ''' These Friend constants, readable anywhere in this assembly, name attendance fields and flags
    ''' as fixed strings.
    ''' </summary>
    Friend Const TotalWorkingHours As String = "Total Working Hours"
    Friend Const InTime As String = "In Time"
    Friend Const OutTime As String = "Out Time"
    Friend Const UnitsProducedSold As String = "Units Produced/Sold"
    Friend Const Absent As String = "Absent"
    Friend Const CompanyHoliday As String = "IsCompanyHoliday"
    Friend Const IsWeeklyOff As String = "IsWeeklyOff"

    Private emp As IEmployee
    Private empClass As IEmployeeClassDetails

    ''' <summary>
    ''' Year and month plus a from/to date pair, kept on the instance between calls.
    ''' </summary>
    Private iYear As Integer
    Private iMonth As Integer
    Private fromDate As DateTime
    Private toDate As DateTime

    Public Event UpdateProgress(ByVal Progress As Integer)

    Public Function ImportEmployeeWiseAttendance(ByVal sheet As IWorksheet) As Boolean

    End Function

    Private Sub StoreEmployeeClassDetails()

    End Sub

    ''' <summary>
    ''' mark is ByRef, so any value assigned to it inside is seen by the caller rather than
    ''' returned.
    ''' </summary>
    Private Sub SetMarkType(ByVal dayName As String, ByRef mark As Integer, ByVal day As Integer)

    End Sub

    Private Function IsWeeklyOffRow(ByVal dayName As String, ByVal day As Integer) As Boolean

    End Function

    Private Sub SaveAttendanceDetails(ByVal dr As DataRow, ByVal result As Decimal, ByVal mark As Integer, ByVal parentID As Integer)

    End Sub
End Class
