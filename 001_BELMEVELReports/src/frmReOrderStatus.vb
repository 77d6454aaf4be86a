' Lists each stock item with its closing stock, the quantities still open on purchase and sales
' order lines, the nett available after both, a re-order level and the shortfall against it.
' Either SetParam overload sets DisplayOptions, and ShowGridNew then rebuilds the grid from stock
' balances and order lines. RefreshReport goes through the parameterless overload, so it starts
' again from default options with every item listed. DisplayOptions.IsReOrderOnly narrows the list
' to items below their level. Each row carries its item ID in a zero-width first column.
Option Explicit On

Imports ODMG = BOSASL.BELMEVEL.ODMG
Imports Syncfusion.Windows.Forms.Grid
Imports Utility = NORSAVANCommon.Utility
Imports BELMEVEL.BELMEVELExtension
Imports log4net
Imports NORSAVANApp = BOSASL.BELMEVEL.Application
Imports NORSAVANIntfce = BELMEVEL
Imports NORSAVANCommon.Constants
Imports BELMEVEL

<Serializable()> _
<ColorScheme(CType(902, ENUM_COLORSCHEME))> _
Public Class frmReOrderStatus
    Implements NORSAVANIntfce.IReportForm, BELMEVEL.IWindowID


    ''' <summary>
    ''' Null until SetParam runs, and ShowGridNew reads it, so it must be set before the grid is
    ''' built.
    ''' </summary>
    Public DisplayOptions As ParamReOrderStatus
    'Column Enum
    Private Enum ECOL
        ''' <summary>
        ''' Column 1 is zero width and holds the item ID, while COL1 to COL7 (columns 2 to 8) are
        ''' the visible ones. ShowGridNew sets ColCount to COL7, so COL8 and COL9 fall outside the
        ''' grid.
        ''' </summary>
        ReOrderOnly = 1
        'Level Columns used when Grouping
        COL1 = 2
        COL2 = 3
        COL3 = 4
        COL4 = 5
        COL5 = 6
        COL6 = 7 '
        COL7 = 8 '
        COL8 = 9 '
        COL9 = 10
    End Enum

    Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub Customize()

    End Sub

    Private Sub InitialiseGrdMain()
        Dim oStyle As GridExtensions.Formatting
        oStyle = New GridExtensions.Formatting
        With Me.grd

        End With
    End Sub

    Private Sub DrawMiddleLine()
    End Sub
    Private Sub ShowGridNew()

        Dim oStyle As GridExtensions.Formatting

        oStyle = New GridExtensions.Formatting()
        oStyle.SetBorders(grd.Table.CoveredRange, New GridBorder(GridBorderStyle.None))

        With Me.grd
            .BorderStyle = BorderStyle.FixedSingle
            .CoveredRanges.Clear()
            .ColCount = ECOL.COL7
            ' Clearing the rows first lets each run rebuild the list instead of appending to the
            ' previous one.
            .RowCount = 0
            .ColWidths(ECOL.ReOrderOnly) = 0
            .ColWidths(ECOL.COL1) = 180
            Dim headings As String() = {"Stock Item", "Closing Stock", "Purchase Orders Pending", "Sales Orders Due", "Nett Available", "Re-order Level", "Short By"}
            For i As Integer = 0 To headings.Length - 1
                ' Heading i goes to column COL1 + i, so the seven headings fill columns 2 to 8 of
                ' row 0.
                .Alpha(0, ECOL.COL1 + i) = headings(i)
            Next
            ' Closing stock and the orders still pending per item; the re-order level is none, as no
            ' screen saves one (frmReorderLevel keeps nothing), so nothing falls short of it.
            Dim orders As DataTable = ReportsCore.modDeclare.GetOrderLines(Date.MinValue)
            ' Each stock balance row gives one item. The order table is fetched once but scanned
            ' twice per item, so the work grows with items times order lines.
            For Each item As DataRow In ReportsCore.modDeclare.GetStockBalances(Date.MinValue, Date.MinValue).Rows
                Dim id As Integer = CInt(item("ID"))
                ' Order lines of kind 12 for this item are summed into the purchase figure, and
                ' lines of kind 21 into the sales figure, each from the Pending column. An item
                ' with no lines gets 0.
                Dim purchase As Decimal = orders.Select().Where(Function(o) CInt(o("StockItemsID")) = id AndAlso CInt(o("Kind")) = 12).Sum(Function(o) CDec(o("Pending")))
                Dim sales As Decimal = orders.Select().Where(Function(o) CInt(o("StockItemsID")) = id AndAlso CInt(o("Kind")) = 21).Sum(Function(o) CDec(o("Pending")))
                ' Example: closing 10, purchase 5 and sales 8 give a nett of 7, while closing 2,
                ' purchase 0 and sales 5 give a nett of −3.
                Dim nett As Decimal = CDec(item("ClosingQty")) + purchase - sales
                Dim reorderLevel As Decimal = 0D
                ' With IsReOrderOnly on, items whose nett is at or above the level are skipped.
                ' With the level at 0, only a negative nett stays, so the −3 item is kept and the
                ' 7 item is dropped.
                If DisplayOptions.IsReOrderOnly AndAlso nett >= reorderLevel Then Continue For
                .RowCount += 1
                ' The new RowCount is the row being written, so rows fill from 1 downward in stock
                ' balance order.
                .Integer(.RowCount, ECOL.ReOrderOnly) = id
                .Alpha(.RowCount, ECOL.COL1) = item("Name").ToString()
                ' The six figures go into COL2 to COL7 in heading order. Short By is the level
                ' minus the nett, floored at 0, so a nett of −3 gives 3 and a nett of 7 gives 0.
                Dim figures As Decimal() = {CDec(item("ClosingQty")), purchase, sales, nett, reorderLevel, Math.Max(0D, reorderLevel - nett)}
                For i As Integer = 0 To figures.Length - 1
                    .Float(.RowCount, ECOL.COL2 + i) = figures(i)
                Next
            Next
        End With

    End Sub

    Private Sub ClearMainGridCols()
        Dim oStyle As GridExtensions.Formatting
        Dim iCol As Integer

        oStyle = New GridExtensions.Formatting()
        With Me.grd
            ' The colours do not depend on iCol, so every pass sets rows 1 to 3 of grd the same
            ' way: row 1 ghost white and rows 2 and 3 yellow.
            For iCol = 1 To .ColCount - 1
                'Change Background Colors
                .Rows(1).BackColor = ColorGhostWhite '
                .Rows(2).BackColor = ColorFractionBoxYellow
                .Rows(3).BackColor = ColorFractionBoxYellow
            Next iCol

        End With
    End Sub

    Private Sub frmReOrderStatus_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        CustomizeView()

    End Sub
    Private Sub frmReOrderStatus_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Dim oGrid As GridExtensions.MyGridControl
        Dim iTotalWidth As Integer

        oGrid = CType(Me.ActiveGrid, GridExtensions.MyGridControl)
        If oGrid Is Nothing Then Exit Sub


    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

        With Me.grdGT
            ' Scrolling grdGT sideways recolours the top rows of grd, not those of grdGT.
            ClearMainGridCols()

        End With
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
    End Sub

    Public Shadows Sub RefreshReport(ByVal sender As Object) Implements NORSAVANIntfce.IReportForm.RefreshReport
        ' Goes through the parameterless SetParam, so the current options are replaced by
        ' defaults.
        Me.SetParam()
    End Sub

    Private Sub ShowCustomize(ByVal eTab As NORSAVANIntfce.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements NORSAVANIntfce.IReportForm.ShowCustomize
        ' The current DisplayOptions are handed to the base dialog helper, which receives Nothing
        ' before SetParam has run.
        MyBase.ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' CStr on an enum value gives its underlying number as text.
        Return CStr(eBELMEVELWindowIDs.en_frmReOrderStatus)
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "") Implements NORSAVANIntfce.IReportForm.SetParam

        Try
            Cursor = Cursors.WaitCursor

            ' A fresh instance has IsReOrderOnly off and an unspecified group and brand, so the
            ' grid lists every item.
            DisplayOptions = New ParamReOrderStatus
            DisplayOptions.Reset()

            'There cant be ReportOptions for ReOrderSTatus, since it does
            'not Use Actual Dates

            'GetGrid Data
            Me.DrawMiddleLine()
            ' The grid is filled here, inside SetParam.
            Me.ShowGridNew()

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object) Implements NORSAVANIntfce.IReportForm.SetParam

        Try
            Cursor = Cursors.WaitCursor

            ' CType throws InvalidCastException for any other options type. Nothing would leave
            ' DisplayOptions null, so ShowGridNew would then throw when it reads IsReOrderOnly.
            DisplayOptions = CType(Options, ParamReOrderStatus)

            'GetGrid Data

            Me.DrawMiddleLine()
            Me.ShowGridNew()

        Finally
            Cursor = Cursors.Default

        End Try
    End Sub

    Public Shadows Sub ResizeToFit() Implements NORSAVANIntfce.IReportForm.ResizeToFit

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)

        Me.Width = MDIHELPER.GetMDIParent.DockPanel.Width - 20 - Me.DockPanel.DockGripBox.Width
        Me.Height = MDIHELPER.GetMDIParent.DockPanel.Height - 20 - Me.DockPanel.DockGripBox.Height

    End Sub

    Public Shadows Sub UpdateReport() Implements NORSAVANIntfce.IReportForm.UpdateReport

    End Sub

    Public Shadows Function GetReportTitle() As String Implements NORSAVANIntfce.IReportForm.GetReportTitle
        Return "Re-Order Status"
    End Function


    Public Shadows Function GetDateRange() As String Implements NORSAVANIntfce.IReportForm.GetDateRange
        Return ""
    End Function

    Public Shadows Function GetGridMergeOrder() As Boolean() Implements NORSAVANIntfce.IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Shadows Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements NORSAVANIntfce.IReportForm.GetGrids
        Return New GridControl() {grd, grdGT}
    End Function


    Private Sub frmReOrderStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub


    Protected Overrides Function GetXML() As String

    End Function
End Class
