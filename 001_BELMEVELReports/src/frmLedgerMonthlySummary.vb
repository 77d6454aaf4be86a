Imports Syncfusion.Windows.Forms.Grid
Imports System.Drawing.Printing

Imports BELMEVEL.Reports.Data
Imports ADODB

<Serializable()> _
<BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.LedgerReports)> _
Public Class frmLedgerMonthlySummary
    Inherits BaseReports
    Implements IReportForm, IWindowID

#Region "Variable Declaration"
    Private columnGroup As Collection.BalanceSheet.ColGroupCollection


    Private BSMergeData As LedgerMonthlySummaryData
    ''' <summary>
    ''' merge and data are both MainRow.
    ''' </summary>
    Private merge As Collection.MonthlySummary.MainRow
    Private data As Collection.MonthlySummary.MainRow
    Private arrColGroupId() As String
    Private arrCompanyDate As ArrayList    'To store the company paramenter as a single array
    Private arrTotal() As Decimal
    ''' <summary>
    ''' One ColumnRange per parameter, each typed on ParamBalanceSheet.
    ''' </summary>
    Private arrColumnRange() As ColumnRange(Of ParamBalanceSheet) 'To capture start & End Date for each parameter
    Dim ledgername As String
    ''' <summary>
    ''' Options for this screen. Reset turns off every Show flag, sets VchTypeID to -1 and sets
    ''' AutoRepeat to 1.
    ''' </summary>
    Public DisplayOptions As ParamLedgerMonthlySummary
#End Region

#Region " Data Structure "


    Dim sLedgerList As String
    Dim iStartCol, dStartrow As Integer
    Dim lAutoColGroup As Integer
    ''' <summary>
    ''' Grid column indexes for the total, percent, closing and transaction columns, all Integer.
    ''' </summary>
    Dim iTotalCol, iPercentCol, iClosingCol, iTransCol As Integer
#End Region

#Region "Common Functions"

    Private Sub Customize()

    End Sub

#End Region

#Region " User Defined Function "

    Private Sub ShowGrid()

    End Sub

    ''' <summary>
    ''' The parameter hides the field of the same name inside this method. Because it is ByRef, any
    ''' value assigned here goes back to the caller's variable.
    ''' </summary>
    Private Sub MakeAutoColumn(ByRef lAutoColGroup As Integer)

    End Sub


    Private Sub PutColorLine()

    End Sub

#End Region

#Region " Filling Values "

    ''' <summary>
    ''' datarow is ByRef, so a row position changed here is seen by the caller after the call.
    ''' </summary>
    Private Sub FillData(ByVal MonthlyRow As Collection.MonthlySummary.MainRow, ByRef datarow As Integer)
    End Sub

    Private Sub PutGrandTotal(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)
    End Sub

    Private Sub PutAverage(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)

    End Sub

    Private Sub PutHighLowBal(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)

    End Sub

    ''' <summary>
    ''' The overload is chosen by the type of dtAmountDt. A Date argument binds this one and a
    ''' String binds the next.
    ''' </summary>
    Private Sub FillHighLowAmount(ByRef datarow As Integer, ByVal cAmount As Decimal, ByVal dtAmountDt As Date, ByVal dataCol As Integer)
    End Sub

    Private Sub FillHighLowAmount(ByRef datarow As Integer, ByVal cAmount As Decimal, ByVal dtAmountDt As String, ByVal dataCol As Integer)
    End Sub

    Private Function GetReportName() As String
    End Function

#End Region

#Region " Form Events "

    ''' <summary>
    ''' There is no Handles clause, so Closing, Load and Resize here run only if attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub frmLedgerMonthlySummary_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub frmLedgerMonthlySummary_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub frmLedgerMonthlySummary_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

#End Region

#Region " Grid Specific "

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub

#End Region

#Region " I Report Form "

    Public Overloads Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport

    End Sub

#End Region

#Region " ICustomizable "

    Private Overloads Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize

    End Sub

#End Region

#Region " IWindowID "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

#End Region

    ''' <summary>
    ''' Handles MyBase.KeyDown, so it sees keys that reach the form itself. Keys typed into grd
    ''' raise grd_KeyDown.
    ''' </summary>
    Private Sub frmLedgerMonthlySummary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        Me.SetupReportParam("", "") 'Load from XMLFile
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Overloads Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle

    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids

    End Function

    Protected Overloads Overrides Function GetXML() As String

    End Function

    ''' <summary>The report opened on the given options (SetParam still applies them).</summary>
    Public Sub New(ByVal options As ParamLedgerMonthlySummary)
        Me.New()
        Me.Options = options
    End Sub

    ''' <summary>Whether the report was opened from another report's row (a drill-down).</summary>
    Public Property IsDrilldown As Boolean

End Class
