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
    Dim iNoOfDaysInMonth As Integer
    Dim iMonth As Integer
    Dim iYear As Integer
    Dim dt As DataTable
    Private empClass As IEmployeeClassDetails

    Dim newStyle As DevExpress.Utils.AppearanceDefault
    Dim companyHolidayStyle As DevExpress.Utils.AppearanceDefault

    Private emp As IEmployee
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

    End Sub

    Private Sub frmAttendanceEmployeeWise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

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

    Private Sub lstEmp_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub dtMonthYear_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#Region " Navigation Bar Methods "
    Private Sub NavBarSave_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

    End Sub

    Private Sub NavBarClose_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

    End Sub

    Private Sub NavBarDelete_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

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

    End Sub

    Private Sub DeleteData()

    End Sub

    ''' <summary>
    ''' Returning False reports the key as not handled here, so Windows Forms keeps passing it on to
    ''' the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return False
    End Function

#End Region

#Region " GridBind & Customization & SaveData Routines "

    Private Sub FillListBox()

    End Sub

    Private Sub StoreEmployeeClassDetails()

    End Sub

    ''' <summary>
    ''' Callers that leave out the argument pass False.
    ''' </summary>
    Private Sub SetDataTable(Optional ByVal StoreEmpClassDetails As Boolean = False)

    End Sub

    Private Function WeeklyOff(ByVal dayName As String, ByVal row As Integer) As Boolean

        Return False

    End Function


    Private Sub UpdateDataSource()

    End Sub


    Private Sub CustomizeGrid()

    End Sub


    Private Sub SetEmployee()

    End Sub

    Private Sub SetMarkType(ByVal dayName As String, ByRef mark As Integer, ByVal day As Integer)

    End Sub

    Private Sub SaveAttendance()

    End Sub

    Private Sub SaveAttendanceDetails(ByVal dr As DataRow, ByVal result As Decimal, ByVal mark As Integer, ByVal parentID As Integer)

    End Sub



    Private Sub ResetData()

    End Sub


    Private Sub Delete()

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
