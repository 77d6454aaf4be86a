' Builds an order summary from pending order lines at the options' end date. Each stock item
' becomes one grid row, showing the quantity, average rate and value of its pending purchase
' orders and of its pending sales orders; a second grid holds the grand totals. Customize drives a
' full redraw: it lays out the columns, resets the running totals, fills rows from GetOrderRows,
' then copies the column layout into grdGT so the totals line up. Each grid row keeps its source
' row in its Tag, which DrillDown reads to open a transaction, ledger or stock item report.
' SetParam must run first to create the ParamStockSummary everything else reads.
Imports GridExtensions
Imports BaseReports.ExceptionManagement
Imports BELMEVEL.Utility.StringFunctions
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Enumerators
Imports Syncfusion.Windows.Forms.Grid

<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.Crimson_Lake)> _
Partial Public Class frmOrderSummary
    Inherits BaseReports
    Implements IReportForm
    Implements IWindowID

#Region " Public Interface implementations "

    'This is a private instance of the ReportOptions class
    Private DisplayOptions As ParamStockSummary

#Region "IWindowID.GetWindowID"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "41267EC8-2D0B-4048-8CA1-47F50AEFAF94"
    End Function
#End Region

#Region "IReportForm members "
    'IReportForm members 
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        EndWaitCursor()
        'code dealing with Change in Customize 
        'Either filter values, sort order or TabIndex 
        Me.ResetReportChangeItems()

        ' Redraws in one of two cases. Either a pending customization is undone and the report is
        ' redrawn with ShowReportOnPrint set, or the options are dirty. Otherwise nothing changes.
        If _isReportCustomized Then
            ShowReportOnPrint = True
            UndoReportCustomized(_isReportCustomized, ReportChangeItems, True, Me)
            UpdateReport()
        ElseIf Options.IsDirty() = True Then
            UpdateReport()
        End If

    End Sub

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize

        Dim ciControl As DALTANIA.CustomInit
        'This is the class reference 
        Options.SysTo = Report.SysTo
        ciControl = New DALTANIA.CustomInit(eTab, "Output Options", Options, _
                             iUserTabIndex, Me.ShowReportOnDialogChange)
        ciControl.SetImage(ImageLibrary.getdatasource)
        ciControl.SetHelpItem("WINDOWS.WRITINGS.CUSTOMIZINGOUTPUT")
        ciControl.ShowDialog()
    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return DisplayOptions.GetDateRange()
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' Both grids are returned: the item rows first, then the grand total grid.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

    Public Overloads Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Order Summary"
    End Function

    Public Overloads Sub ResizeToFit() Implements IReportForm.ResizeToFit
        ResizeRepToFit()
    End Sub
    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        SetFormIcon(Me, "getdatasource")

        ' The options object is built from fileName, given Source, set up by SetReportParameter
        ' and then shared with the base class as Options.
        DisplayOptions = New ParamStockSummary(fileName)
        Me.DeliveredNotPosted = False
        Me.PickBom = False
        'Processing Dialog arguments depending on what source the Dialog has been called from
        DisplayOptions.Source = Me.Source
        DisplayOptions.SetReportParameter()
        MyBase.Options = DisplayOptions
        SetFormCustomizations(Me, Options)
    End Sub
    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' With unsolved options, DisplayOptions (not the passed object) gets Source again and
        ' reruns SetReportParameter. Solved options change nothing.
        If CType(Options, ParamStockSummary).IsSolved = False Then
            DisplayOptions.Source = Me.Source
            DisplayOptions.SetReportParameter()
        End If
    End Sub
    Public Overloads Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Either unsolved or dirty options send the report through Customize, which redraws
        ' everything. Otherwise only the form customizations are reset.
        If DisplayOptions.IsSolved = False Or DisplayOptions.IsDirty Then
            Customize()
        Else
            ResetFormCustomizations(Me, Options)
            Exit Sub
        End If
    End Sub
#End Region

#End Region

#Region " Local Variables "

    Private iStartCol As Integer
    ''' <summary>
    ''' lStartCol is the Particulars column; the six figure columns follow from lStartCol + 1.
    ''' Column 0 and row 0 are the grids' header cells.
    ''' </summary>
    Private Const lStartCol As Integer = 1
    Private Const lStartRow As Integer = 1

    Private iDataRow As Integer

    ''' <summary>
    ''' Running totals. FillRows adds every item's inward and outward quantity and value to the In
    ''' and Ou pairs, and Customize zeroes them before each fill so a redraw does not count twice.
    ''' </summary>
    Private OpQuantityTotal As Decimal
    Private OpValueTotal As Decimal
    Private OuQuantityTotal As Decimal
    Private OuValueTotal As Decimal
    Private InQuantityTotal As Decimal
    Private InValueTotal As Decimal
    Private ClQuantityTotal As Decimal
    Private ClValueTotal As Decimal

    Private bSameSymbol As Boolean
    Private sSameSymbol As String
    Private iDecimalPlaces As Integer

    Private flag As Boolean = False

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

#Region "  Main Calculation Functions "

#Region " Sub Customize "

    Private Sub Customize()
        Me.MenuItem = True
        Me.ReportTitle = GetReportTitle()
        Text = ReportTitle
        ' Must run before FillRows, because it sets ColCount to 7 and the hidden columns that
        ' grdGT copies below.
        SetGridStyle()
        ' Zeroed before filling because FillRows only ever adds to these totals.
        OpQuantityTotal = 0 : OpValueTotal = 0 : InQuantityTotal = 0 : InValueTotal = 0 : OuQuantityTotal = 0 : OuValueTotal = 0
        grd.RowCount = 0
        ' Level 0, so item names are not indented.
        FillRows(GetOrderRows(), 0)
        ' grdGT takes grd's column count, widths and hidden flags, so each grand total sits under
        ' its own column even when a figure is hidden.
        grdGT.ColCount = grd.ColCount
        grdGT.RowCount = 0
        For c As Integer = 1 To grd.ColCount
            grdGT.ColWidths(c) = grd.ColWidths(c)
            grdGT.Cols.Hidden(c) = grd.Cols.Hidden(c)
        Next
        ' The grand totals go in row 0 of grdGT, which has no data rows. With lStartCol at 1,
        ' columns 2, 4, 5 and 7 get purchase quantity, purchase value, sales quantity and sales
        ' value, while the rate columns 3 and 6 stay blank.
        grdGT(0, lStartCol).Text = "Grand Total"
        grdGT(0, lStartCol + 1).Text = InQuantityTotal.ToString("N2")
        grdGT(0, lStartCol + 3).Text = InValueTotal.ToString("N2")
        grdGT(0, lStartCol + 4).Text = OuQuantityTotal.ToString("N2")
        grdGT(0, lStartCol + 6).Text = OuValueTotal.ToString("N2")
        DisplayOptions.IsDirty = False
    End Sub

    ''' <summary>
    ''' Each stock item with orders still pending as at the options' end date: what the purchase
    ''' orders will bring in (Inward) and the sales orders will take out (Outward), each quantity
    ''' valued at the orders' rates (modDeclare.GetOrderLines).
    ''' </summary>
    Private Function GetOrderRows() As Collection.StockSummary.RowCollection
        Dim rows As New Collection.StockSummary.RowCollection
        ' Select keeps the lines with Pending above zero and sorts them by ItemName. GroupBy keeps
        ' keys in first-appearance order, so items come out in name order.
        Dim lines As DataRow() = ReportsCore.modDeclare.GetOrderLines(DisplayOptions.EndDate).Select("Pending > 0", "ItemName")
        For Each item As IGrouping(Of Integer, DataRow) In lines.GroupBy(Function(l) CInt(l("StockItemsID")))
            ' ID and StockItemID both take the item key, and the name comes from the item's first
            ' line.
            Dim row As New Collection.StockSummary.Row With {.ID = item.Key, .StockItemID = item.Key, .Name = item.First()("ItemName").ToString(), .Cols = New Collection.StockSummary.ColGroupCollection}
            ' Lines whose Kind is 12 fill Inward and lines whose Kind is 21 fill Outward; lines of
            ' any other Kind go into neither. An item with only one kind still gets the other
            ' column, with zero quantity and value.
            row.Inward = OrderColumn("Purchase Orders Pending", item.Where(Function(l) CInt(l("Kind")) = 12))
            row.Outward = OrderColumn("Sales Orders Pending", item.Where(Function(l) CInt(l("Kind")) = 21))
            rows.Add(row)
        Next
        Return rows
    End Function

    ''' <summary>The pending quantity of the order lines, its value at their rates and the rate that gives.</summary>
    Private Shared Function OrderColumn(ByVal heading As String, ByVal lines As IEnumerable(Of DataRow)) As Collection.StockSummary.Column
        ' Value sums Pending times Rate line by line, so the rate is a weighted average. For
        ' example, 10 pending at 5 and 30 at 7 give quantity 40, value 50 + 210 = 260 and rate
        ' 6.5.
        Dim column As New Collection.StockSummary.Column With {.Heading = heading, .Quantity = lines.Sum(Function(l) CDec(l("Pending"))), .Value = lines.Sum(Function(l) CDec(l("Pending")) * CDec(l("Rate")))}
        ' Math.Round uses its default to-even rounding here. With zero quantity the division is
        ' skipped and Rate is not set.
        If column.Quantity <> 0 Then column.Rate = Math.Round(column.Value / column.Quantity, 2)
        Return column
    End Function

    ''' <summary>Whether the options show a figure (a setting not given shows it).</summary>
    Private Shared Function Shown(ByVal setting As Object) As Boolean
        ' A setting of Nothing counts as shown. Otherwise its Value is read late-bound and passed
        ' through Val, so "1" shows the figure, while "0" or text not starting with a number hides
        ' it.
        Return setting Is Nothing OrElse Val(setting.Value) <> 0
    End Function
#End Region


#End Region

#Region " Subs that Arrange the Grid prior to showing "


#Region " Sub SetGridStyle "

    Private Sub SetGridStyle(Optional ByVal bSameSymbol As Boolean = False)

        Call PrepareGridHeader()
        Call PutBorders()

    End Sub

#Region " Sub PrepareGridHeader "

    Private Sub PrepareGridHeader()
        ' Seven columns: Particulars followed by quantity, rate and value for purchase orders,
        ' then the same three for sales orders.
        grd.ColCount = lStartCol + 6
        grd(0, lStartCol).Text = "Particulars"
        grd.ColWidths(lStartCol) = 200
        Dim col As Integer = lStartCol + 1
        ' col is passed ByRef. The purchase headings fill columns 2 to 4 and leave col at 5, where
        ' the sales headings start.
        PutHeader("Purchase Orders", 0, col)
        PutHeader("Sales Orders", 0, col)
    End Sub
#End Region

#Region " Sub PutHeader "
    Private Sub PutHeader(ByVal sInOut As String, ByVal lRow As Integer, ByRef lCol As Integer, Optional ByVal bShowConsumption As Boolean = False)
        ' Each figure pairs a heading suffix with its option setting. The Qty, Rate, Value order
        ' must match FillColumn's Quantity, Rate, Value order, or figures land under the wrong
        ' headings.
        Dim figures As New List(Of Object()) From {New Object() {"Qty", DisplayOptions.DetQty}, New Object() {"Rate", DisplayOptions.DetRates}, New Object() {"Value", DisplayOptions.DetValue}}
        For Each figure As Object() In figures
            grd(lRow, lCol).Text = sInOut & " " & CStr(figure(0))
            grd.ColWidths(lCol) = 130
            ' Every figure column is 130 wide and is hidden when Shown says its option is off;
            ' lCol then moves one right, three in all.
            grd.Cols.Hidden(lCol) = Not Shown(figure(1))
            lCol += 1
        Next
    End Sub
#End Region

#Region " Sub PutBorders "

    Private Sub PutBorders()
    End Sub
#End Region

#End Region

#End Region

#Region " Filling Data in Grid for all the Rows like Voucher, Ledger and Group "

#Region " Sub FillColumn "

    'Column SHould NOT be nothing. The case of Row being nothing is provided for
    Private Sub FillColumn(ByRef rowIndex As Integer, ByRef col As Integer, ByRef column As Collection.StockSummary.Column, ByVal row As Collection.StockSummary.Row, ByVal FormatStyle As GridExtensions.Formatting, Optional ByVal bShowConsumption As Boolean = False)
        ' Writes Quantity, Rate and Value into three columns in a row starting at col, leaving
        ' zero figures blank. col advances by 3 whether or not anything was written, so the next
        ' FillColumn continues right after.
        For Each figure As Decimal In {column.Quantity, column.Rate, column.Value}
            If figure <> 0 Then grd(rowIndex, col).Text = figure.ToString("N2")
            col += 1
        Next
    End Sub

#End Region

#Region " Sub FillRows "

    'This sub actually transfers data from the collection to the actual grid 
    ' Depending on the display option, data is filled in 
    Private Sub FillRows(ByRef rows As Collection.StockSummary.RowCollection, ByRef level As Integer, Optional ByVal startRow As Integer = -1)
        For Each row As Collection.StockSummary.Row In rows
            grd.RowCount += 1
            Dim rowIndex As Integer = grd.RowCount
            ' The Row object is stored in the grid row's Tag; DrillDown reads it back from there.
            CType(grd.Model, GridControlModel).Rows(rowIndex).Tag = row
            ' Indents two spaces per level; level 1 gives two spaces before the name.
            grd(rowIndex, lStartCol).Text = Space(level * 2) & row.Name
            Dim col As Integer = lStartCol + 1
            FillColumn(rowIndex, col, row.Inward, row, Nothing)
            FillColumn(rowIndex, col, row.Outward, row, Nothing)
            ' Totals take every item's figures, including those in columns hidden by the options.
            InQuantityTotal += row.Inward.Quantity
            InValueTotal += row.Inward.Value
            OuQuantityTotal += row.Outward.Quantity
            OuValueTotal += row.Outward.Value
        Next
    End Sub
#End Region

#End Region

#Region " Subroutines which Handle changes to the Report Display ie. Zoom and Customize changes "


#Region " Sub frmOrderSummary_Load "
    Private Sub frmOrderSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Grid setup runs first, then the resize handler is called directly so the layout is
        ' fitted once at load.
        InitialiseGrid()
        'Report Columns are not properly displayed with extra space. So, Resize Event is called 
        'on Form Load to display the window in correct size.
        Me.frmOrderSummary_Resize(Me, e)
    End Sub
#End Region

#Region " Sub frmOrderSummary_Resize "

    Private Sub frmOrderSummary_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ResizeCtrl()
    End Sub

#End Region

#Region " Sub grd_CellClick "

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick

    End Sub

#End Region

#Region " keydown event of grd "

    Private Sub frmOrderSummary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            Me.pnlGridContainer.Focus()
            Me.grd.Focus()
        End If
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        ' A double click and Enter on the grid both send the current row and column to DrillDown.
        DrillDown(e.RowIndex, e.ColIndex)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim rowIndex As Integer = sender.CurrentCell.RowIndex
            DrillDown(rowIndex, sender.CurrentCell.ColIndex)
        End If
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)  'DrillDown
        Dim ptNew As Point
        ' Row 0 holds the column headings and is ignored. Only rows whose Tag is a
        ' StockSummary.Row go further.
        If grd IsNot Nothing AndAlso rowIndex <> 0 Then
            Dim lVoucherTypeID As Integer
            Dim lVoucherID As Integer
            Dim lDetailsID As Integer
            Dim lLedgerId As Integer
            Dim lStockItemId As Integer
            Dim rw As GridRangeInfo
            Dim lCatalogCurrencyId As Integer
            Dim lcatalogCompanyId As Integer

            If Not CType(grd.Model, GridControlModel).Rows(rowIndex) Is Nothing AndAlso (CType(grd.Model, GridControlModel).Rows(rowIndex).Tag) IsNot Nothing AndAlso TypeOf (CType(grd.Model, GridControlModel).Rows(rowIndex).Tag) Is Collection.StockSummary.Row Then

                lStockItemId = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).StockItemID
                lLedgerId = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).LedgerID
                lDetailsID = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).DetailsID
                lVoucherID = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).VoucherID
                lVoucherTypeID = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).VoucherType
                lCatalogCurrencyId = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).CatalogCurrencyId
                lcatalogCompanyId = DirectCast(CType(grd.Model, GridControlModel).Rows(rowIndex).Tag, Collection.StockSummary.Row).CatalogCompanyId

                ' If the row's currency or company differs from the current one, it is switched
                ' before the report opens, and the switch stays in effect afterwards.
                If lCatalogCurrencyId <> UtilsGeneral.GetCatalogCurrencyId Then
                    UtilsGeneral.ChangeLocalCurrency(lCatalogCurrencyId)
                End If

                If lcatalogCompanyId <> UtilsGeneral.GetCatalogCompanyId Then
                    UtilsGeneral.ChangeCompany(lcatalogCompanyId)
                End If

                ' Reports open only when the ReportViewer setting is 0.
                If My.Settings.ReportViewer = 0 Then
                    If rowIndex > 0 Then  'Trap to avoid the first Column heading
                        Dim ActiveCtrl As New frmTransactionDetail
                        ' DetailsID is tried first, then LedgerID, then StockItemID. Rows built by
                        ' GetOrderRows set only ID, StockItemID, Name and Cols in their
                        ' initializer.
                        If lDetailsID <> 0 Then

                            rw = GridRangeInfo.Row(rowIndex)
                            ' The row's rectangle in the grid gives its top edge, whose Y is
                            ' passed to the report.
                            ptNew = grd.RangeInfoToRectangle(rw).Location

                            ActiveCtrl.RunReport(Me, rowIndex, Me.ControlID, ptNew.Y)


                        ElseIf lLedgerId <> 0 Then
                            rw = GridRangeInfo.Row(rowIndex)
                            ptNew = grd.RangeInfoToRectangle(rw).Location
                            ActiveCtrl.RunLedgerReport(Me, rowIndex, Me.ControlID, ptNew.Y)
                        ElseIf lStockItemId <> 0 Then
                            rw = GridRangeInfo.Row(rowIndex)
                            ptNew = grd.RangeInfoToRectangle(rw).Location
                            ActiveCtrl.RunStockItemReport(Me, rowIndex, Me.ControlID, ptNew.Y)
                        End If

                        ' KeepAlive keeps the new form referenced up to this point.
                        ' ShowReportOnPrint is then cleared.
                        GC.KeepAlive(ActiveCtrl)
                        ShowReportOnPrint = False
                    End If
                End If
            End If
        End If
    End Sub
    Private Function GetFormattedQty(ByVal symbol As String, ByVal decimalPlaces As Integer, ByVal value As Decimal) As String
        Return GetFormattedValue(value, decimalPlaces, symbol)
    End Function

    Private Function GetFormattedQty(ByVal row As Collection.StockSummary.Row, ByVal value As Decimal) As String
        ' Formats with the stock item unit's own symbol and decimal places.
        Return GetFormattedQty(row.StockItemUnits.Symbol, row.StockItemUnits.DecimalPlaces, value)
    End Function
#End Region

#End Region

#Region "  Routines to take care of the report Customize "
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
        ' Passes grd's left X position to the shared Define instance.
        Define.GetDefineInstance().SetLeft(Me.grd.Location.X)
    End Sub

    ''' <summary>Sets the grids up before the report is drawn: the common grid settings, fitted to the window.</summary>
    Private Sub InitialiseGrid()
        CustomizeView()
    End Sub

    Private Function GetGroupName() As String

    End Function



    Private Function GetGodownName() As String

    End Function

#End Region


End Class
