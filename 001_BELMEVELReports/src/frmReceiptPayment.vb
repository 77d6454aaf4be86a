' Shows a receipt and payment report for a date range as two side-by-side columns in a grid, with
' a one-row totals grid docked below it. UpdateReport takes the cash flow merge's inflow and
' outflow for the dates in DisplayOptions. It adds the cash and bank balance at the start as the
' first receipt and the balance after the last day as the last payment, then hands the result to
' ShowGridNew. ShowGridNew writes the headings and calls FillXmlData once per side. SetParam must
' set DisplayOptions before UpdateReport runs, and ShowGridNew, also called on Load, draws nothing
' until data has been built.
Option Strict Off
Option Explicit On
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL
<Serializable(), ColorScheme(ENUM_COLORSCHEME.Tabcolor)> Partial Public Class frmReceiptAndPayment
    Implements IReportForm
    Implements IWindowID
    ''' <summary>
    ''' Date range and window id for the report; set by SetParam and read by UpdateReport and
    ''' GetWindowID.
    ''' </summary>
    Public DisplayOptions As ParamReceiptAndPayment
    ''' <summary>
    ''' The two-sided report that UpdateReport builds; while it is Nothing, ShowGridNew returns at
    ''' once.
    ''' </summary>
    Private data As BELMEVEL.Reports.Collection.BalanceSheet.Data
    Dim iStartCol As Integer
    Dim dStartrow As Integer
    Dim iTotalCol As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Customize()
        ' The menu is attached after Customize because Customize assigns a new grid object to grd;
        ' a menu set before that call would belong to the earlier reference.
        Me.grd.ContextMenu = CreateContextMenu()

    End Sub

#Region " Code Added by Controller "
#Region "Helper_Function"
    ''' <summary>
    ''' Puts both grids in the panel with grd docked at the bottom; ShowGridNew later switches grd
    ''' to fill and docks grdGT at the bottom instead. The title test passes whenever Get_WindowID
    ''' returns RECEIPT_PAYMENT, which it always does.
    ''' </summary>
    Public Sub Customize()
        grdGT = New GridExtensions.MyGridControl
        grd = New GridExtensions.MyGridControl

        pnlGridContainer.Controls.Add(grdGT)
        pnlGridContainer.Controls.Add(grd)

        grd.Dock = DockStyle.Bottom
        If Me.Get_WindowID = INT_WINDOW_ID.RECEIPT_PAYMENT Then
            Me.Text = "Receipt And Payment"
        End If
    End Sub

    ''' <summary>
    ''' Shows data: the receipts (Left) in the first two columns and the payments (Right) in the
    ''' last two, each a row per group with its ledgers under it, and both sides' totals below.
    ''' </summary>
    Private Sub ShowGridNew()
        If data Is Nothing Then Return
        grd.Dock = DockStyle.Fill
        grdGT.Dock = DockStyle.Bottom
        grdGT.Height = 24
        ' Emptying the grid first lets FillXmlData grow RowCount to the longer side's length
        ' instead of keeping rows from an earlier refresh.
        grd.RowCount = 0
        grd.ColCount = 4
        grd.Alpha(0, 1) = data.Left.columnName
        grd.Alpha(0, 2) = "Amount"
        grd.Alpha(0, 3) = data.Right.columnName
        grd.Alpha(0, 4) = "Amount"
        grd.ColWidth(1) = 200
        grd.ColWidth(3) = 200
        Dim rowIndex As Integer = 0, level As Integer = 0
        FillXmlData(rowIndex, 1, 0, 2, 0, data.Left.Rows, level)
        ' rowIndex restarts at 0 so the payments also begin on row 1; the shorter side leaves its
        ' lower cells unfilled.
        rowIndex = 0
        FillXmlData(rowIndex, 3, 0, 4, 0, data.Right.Rows, level)
        ' The totals sit in their own grid, docked at the foot of the panel while grd fills the
        ' rest.
        grdGT.ColCount = 4
        grdGT.RowCount = 1
        grdGT.Alpha(0, 1) = "Total"
        grdGT.Float(0, 2) = data.Left.Total
        grdGT.Alpha(0, 3) = "Total"
        grdGT.Float(0, 4) = data.Right.Total
    End Sub

    ''' <summary>Puts rows (and the rows under each, indented a level further) from rowIndex on, their names in nameCol and amounts in amountCol.</summary>
    Private Sub FillXmlData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal amountCol As Integer, ByVal perCol As Integer, ByVal rows As BELMEVEL.Reports.Collection.BalanceSheet.RowCollection, ByRef level As Integer)
        ' Leaves carry no child collection, so a Nothing collection ends the recursion here.
        If rows Is Nothing Then Return
        For Each r As BELMEVEL.Reports.Collection.BalanceSheet.Row In rows
            ' Depth first: each row is written, then its children directly beneath it. rowIndex is
            ' ByRef so the next free row comes back up to the caller and on to the next sibling.
            rowIndex += 1
            ' The grid only grows, so the right side's pass never cuts rows the left side already
            ' made.
            If grd.RowCount < rowIndex Then grd.RowCount = rowIndex
            ' Four spaces of indent per level: a ledger two levels under a top row gets eight
            ' spaces before its name.
            grd.Alpha(rowIndex, nameCol) = Space(level * 4) & r.Name
            grd.Float(rowIndex, amountCol) = r.Amount
            level += 1
            FillXmlData(rowIndex, nameCol, childAmountCol, amountCol, perCol, r.Rows, level)
            level -= 1
        Next
    End Sub
#End Region
#Region "Form_Event"

    Private Sub frmReceiptAndPayment_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ShowGridNew()
    End Sub
    Private Sub frmReceiptAndPayment_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub
    Private Sub frmReceiptAndPayment_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize


    End Sub
    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        SendKeys.Send("{F2}")
    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)


    End Sub
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub
#End Region
    ''' <summary>The number this window knows itself by.</summary>
    Private Function Get_WindowID() As INT_WINDOW_ID
        Return INT_WINDOW_ID.RECEIPT_PAYMENT
    End Function

    Public Sub RefreshReport(ByVal sender As Object) Implements BELMEVEL.IReportForm.RefreshReport
        UpdateReport()
    End Sub
#End Region
    Private Sub BELMEVEL_ICustomizable_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ShowCustomizeDlg(eTab, iUserTabIndex, selectControl)
    End Sub
    ''' <summary>
    ''' DisplayOptions must already be set by SetParam.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return DisplayOptions.WindowID
    End Function
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' With no options yet, the period defaults to January 1 of the current year through today,
        ' passed through the other overload before SetDataTable runs.
        If DisplayOptions Is Nothing Then SetParam(New ParamReceiptAndPayment With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
        SetDataTable()
    End Sub
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' The options are kept both typed here and in the base form's Options; the cast fails for
        ' any object that is not a ParamReceiptAndPayment.
        DisplayOptions = CType(Options, ParamReceiptAndPayment)
        MyBase.Options = Options
    End Sub

    ''' <summary>
    ''' The receipts and payments of the cash and bank accounts over the period (the cash flow's
    ''' inflow and outflow, CashFlowMergeData), with the cash and bank balance at its start as the
    ''' first receipt and at its end as the last payment.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        data = New CashFlowMergeData With {.DisplayOptions = New ParamCashFlow With {.StartDate = DisplayOptions.StartDate, .EndDate = DisplayOptions.EndDate}}.DoWork()
        data.Left.columnName = "Receipts"
        data.Right.columnName = "Payments"
        Dim opening As Decimal = CashFlowMergeData.GetCashBankBalance(DisplayOptions.StartDate)
        ' Closing is asked for at the day after EndDate, just as opening is at StartDate itself:
        ' for 1 January to 31 March the calls use 1 January and 1 April, so the two dates bound
        ' the same period.
        Dim closing As Decimal = CashFlowMergeData.GetCashBankBalance(DisplayOptions.EndDate.AddDays(1))
        ' Opening goes to the top of the receipts and closing to the foot of the payments. Each
        ' side's total is raised by the balance it gained: receipts totalling 500 with an opening
        ' of 100 show a total of 600.
        data.Left.Rows.Insert(0, New BELMEVEL.Reports.Collection.BalanceSheet.Row With {.Name = "Opening Balance", .Amount = opening})
        data.Left.Total += opening
        data.Right.Rows.Add(New BELMEVEL.Reports.Collection.BalanceSheet.Row With {.Name = "Closing Balance", .Amount = closing})
        data.Right.Total += closing
        ShowGridNew()
    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return MyBase.GetDateRange()
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' Only the report grid is returned; grdGT is not part of the array.
        Return New GridControl() {Me.grd}
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Me.Text
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

    ''' <summary>
    ''' Always reports False and ignores any assignment, so dropping onto the form stays off.
    ''' </summary>
    Public Overrides Property [AllowDrop]() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Protected Overrides Function GetXML() As String

    End Function
End Class

#Region "Parameter Class"
<Serializable()> Public Class ParamReceiptAndPayment
    Inherits ReportOptionsBase

    Public Sub New()
        MyBase.New()
        ' Each new options object looks up its window id by RECEIPT_PAYMENT and sets its title.
        WindowID = WindowIDCollection.FindIWI(INT_WINDOW_ID.RECEIPT_PAYMENT)
        SetName()
    End Sub

    Public Overrides Sub Reset()

    End Sub

    ''' <summary>
    ''' Set by the constructor and returned by the form's GetWindowID.
    ''' </summary>
    Public Property WindowID As Object

    ''' <summary>Names the options after their window: the title the report is shown and printed with.</summary>
    Private Sub SetName()
        Title = "Receipt And Payment"
    End Sub
End Class
#End Region
