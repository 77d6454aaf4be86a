' Holds the options for the bill and challan summary window and the window that shows them in a
' grid. On load, when SQL transactions are enabled, the form rewrites the database function
' FN_ColorGrid and then fills the grid through GetFrmParam, SetParam and GridLoad, which hand the
' options to ChangeGrid. DisplayOptions starts as Nothing, so each path that needs it first
' creates a default ParamChallanSummary. A cell edit in the total amount column is copied into the
' bank name column of the same row.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel
Imports BELMEVEL.ServicesConnection

#Region "Form Parameters Class"
''' <summary>
''' Serializable so ReportOptions.DeSerialize can fill it from a saved file; its settings are public
''' fields with no checks.
''' </summary>
<Serializable()> Public Class ParamChallanSummary : Inherits ReportOptionsBase

    Public m_iStkID As Integer
    Public m_dtStartDt As Date
    Public m_dtEndDt As Date
    Public m_sItemName As String
    Public m_iPeriod As Integer
    Public m_bShowGoodsIn As Boolean
    Public m_bShowGoodsOut As Boolean
    Public m_bShowClosBal As Boolean
    Public m_bShowVertical As Boolean
    Public m_bQty As Boolean
    Public m_bVal As Boolean
    Public m_bCompUnit As Boolean
    Public m_bAvgDet As Boolean
    Public m_bHLBal As Boolean

    ''' <summary>
    ''' Empty body, so SetParam's call to it keeps every field as it was.
    ''' </summary>
    Public Overloads Overrides Sub Reset()


    End Sub


End Class
#End Region

#Region "Form Class"
<Serializable()> Partial Public Class frmChallanSummary
    Inherits BaseReports : Implements IReportForm, IWindowID
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        SetHeader("Bill & Challan Summary")
    End Sub

#End Region 

    ''' <summary>
    ''' Not created at declaration, so it stays Nothing until GetFrmParam or SetParam creates or
    ''' receives one.
    ''' </summary>
    Private DisplayOptions As ParamChallanSummary           'Form Parameters
    Private lStartRow, lStartCol As Integer


    ''' <summary>
    ''' Grid column positions starting at 1: TotalAmount is 9 and BankName is 10, the pair that
    ''' Grd_ValidateCell links.
    ''' </summary>
    Private Enum ECOL
        VoucherID = 1
        VchDate
        VchNo
        BillNo
        Amount
        PartyName
        TdsLedger
        BillAmount
        TotalAmount
        BankName
        DateOfClearance
    End Enum

    Private Sub frmChallanSummary_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub

        ''' <summary>
        ''' InitFormControls runs outside the Try, so its errors are not caught here. The height is
        ''' set to 5000, and the grid is filled only when EnableSqlTransactions is on.
        ''' </summary>
        Private Sub frmChallanSummary_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

            InitFormControls()

            'Alter Function Perform
            Dim lngRetval As Integer
            Dim sSql As String

        Try
            SetHeight(5000)

            If BELMEVEL.AppData.EnableSqlTransactions Then
                ' Builds an ALTER FUNCTION script for FN_ColorGrid, which returns a back colour
                ' number for a row index. The else belongs to the inner if, so row 0 gives 0, row
                ' 2 gives 12582911 and row 3 gives 0. ALTER needs the function to exist already,
                ' and any failure is rethrown.
                sSql = "Alter Function FN_ColorGrid" & vbCrLf
                sSql = sSql & "(@i_RowIndex bigint) Returns  Int AS" & vbCrLf
                sSql = sSql & "Begin " & vbCrLf
                sSql = sSql & "Declare @i_BackColor Int" & vbCrLf

                sSql = sSql & "Set @i_BackColor = 0" & vbCrLf
                sSql = sSql & "if (@i_RowIndex <> 0) " & vbCrLf

                sSql = sSql & "if (@i_RowIndex % 2 = 0) " & vbCrLf
                sSql = sSql & "Begin	" & vbCrLf
                sSql = sSql & "Set @i_BackColor = 12582911	" & vbCrLf
                sSql = sSql & "end	" & vbCrLf
                sSql = sSql & "else	" & vbCrLf

                sSql = sSql & "set @i_BackColor = 0	" & vbCrLf
                sSql = sSql & "return @i_BackColor	" & vbCrLf
                sSql = sSql & "End	" & vbCrLf

                lngRetval = ExecDMLCommand(sSql)

                ' Runs only after the script has executed, so a failing ALTER also skips filling
                ' the grid.
                Call GetFrmParam()
            End If
        Catch ex As Exception
            Throw
        End Try

        End Sub
    ''' <summary>
    ''' Redraws the grid from the options, starting at row DataRow and column 1; if the cast to
    ''' GridExtensions.IMyGridHelper fails, the error is rethrown.
    ''' </summary>
    Private Sub GridLoad(ByRef DataRow As Integer)

        Try

            Call ChangeGrid(CType(DisplayOptions, GridExtensions.IMyGridHelper), DataRow, 1)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' When a total amount cell (column 9) is validated, its value is also written into the bank
    ''' name cell (column 10) of the same row with the _DEFAULTNEW style. For example, 500 entered
    ''' at row 3, column 9 also appears at row 3, column 10. Cancel is always cleared, so no edit is
    ''' refused.
    ''' </summary>
    Private Sub Grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        If colIndex = ECOL.TotalAmount Then Grd.WriteText(rowIndex, ECOL.BankName, value, "_DEFAULTNEW", bIsMouseClick)
        Cancel = False
    End Sub

    Private Sub frmChallanSummary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
    End Sub

    ''' <summary>
    ''' Saves first, then runs SetAlignment; an error from either is rethrown.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Try
            Call SaveData()

            SetAlignment()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetAlignment()

        Try

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Function GetDataTable() As DataSet

    End Function

    Private Sub FillGridNew(ByVal DataRow As Integer)

    End Sub

    Private Sub FillGrid(ByRef DataRow As Integer)

    End Sub

    Private Sub FillGridMY(ByRef DataRow As Integer)

    End Sub

    Private Sub SetColWidthCS()

    End Sub
    ''' <summary>Takes the window's options (the defaults when none were given) and fills the grid for them.</summary>
    Private Sub GetFrmParam()
        If DisplayOptions Is Nothing Then DisplayOptions = New ParamChallanSummary
        SetParam(DisplayOptions)
    End Sub

    ''' <summary>The window has no option boxes besides the grid, so there is nothing to show.</summary>
    Private Sub ParamToControl()
    End Sub

    ''' <summary>The window has no option boxes besides the grid, so there is nothing to take back.</summary>
    Private Sub ControlToParam()
    End Sub

    ''' <summary>
    ''' An empty or missing file name fails File.Exists, so the current options, or new defaults
    ''' when there are none, are re-applied and the grid refreshed. A file that is found replaces
    ''' the options with what it holds and does not refresh the grid.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "")
        Try
            If System.IO.File.Exists(fileName) Then
                DisplayOptions = New ParamChallanSummary
                ReportOptions.DeSerialize(DisplayOptions, fileName)
                ParamToControl()
            Else
                If DisplayOptions Is Nothing Then DisplayOptions = New ParamChallanSummary
                SetParam(DisplayOptions)
            End If
        Catch ex As Exception
            BELMEVELMessageBox.Show(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Casts the object, and a wrong type throws InvalidCastException, which is shown in a message
    ''' box. It then refreshes the grid at the current row and runs ControlToParam, which has
    ''' nothing to copy.
    ''' </summary>
    Sub SetParam(ByVal Options As Object) 'Paramsetting for scripts
        Try
            DisplayOptions = New ParamChallanSummary
            DisplayOptions = CType(Options, ParamChallanSummary)

            With DisplayOptions
                .Reset()
                GridLoad(Grd.CurrentCellPosition.RowIndex)
            End With

            ControlToParam()

        Catch ex As Exception
            BELMEVELMessageBox.Show(ex)
        End Try
    End Sub
    Public Sub _Preview()

    End Sub

#Region "IMPLEMENTATION OF IWindowID"


    ''' <summary>
    ''' Returns the windowid for this window.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WindowID
    End Function
#End Region


    Public Sub _ShowExportDialog()

    End Sub

    ''' <summary>
    ''' Passes voucher id "0" and the date 1 Jan 1900 to UpdateRecords; CDate parses that text under
    ''' the current culture.
    ''' </summary>
    Private Sub SaveData()

        Try
            Call UpdateRecords("0", CDate("1-Jan-1900"))

        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub UpdateRecords(ByVal VchId As String, ByVal DeclareDate As Date)

    End Sub


#Region "IMPLEMENTATION OF IReportForm"

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.IReportForm.ShowCustomize

    End Sub


    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport

    End Sub

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange

        Return ""

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder

        Return Nothing

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids

        Return Nothing

    End Function

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle

        Return "Bill & Challan Summary"

    End Function

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit

    End Sub


#End Region

End Class
#End Region
