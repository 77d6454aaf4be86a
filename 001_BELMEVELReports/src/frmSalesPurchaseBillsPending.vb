' Lists delivery or receipt note lines with how much of each is still unbilled, valued at the
' note's rate, followed by a grand total. SetParam, or ShowCustomize through Customize with the
' options already held, runs InitialiseGrid. InitialiseGrid loads GetVoucherData into the data
' field, clears the grid and calls FillRows twice: pending lines first, then fully billed lines if
' ShowDetailed is on. PutGrandTotal runs after the second pass. DisplayOptions must be set before
' InitialiseGrid, and data before PutGrandTotal, because those methods read them.
Imports log4net
Imports NORSAVANApp = BOSASL.BELMEVEL.Application
Imports NORSAVANCommon.Constants
Imports NORSAVANFw = NORSAVANFw.Constants
Imports NORSAVANGinv = NORSAVANGinv.Constants
Imports NORSAVANIntfce = BELMEVEL
Imports NORSAVANUtil = NORSAVANCommon.Utility
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.BELMEVELExtension


<Serializable()> _
<ColorScheme(CType(902, ENUM_COLORSCHEME))> _
Public Class frmSalesPurchaseBillsPending
    Implements NORSAVANIntfce.IReportForm, BELMEVEL.IWindowID

    ''' <summary>
    ''' Null until SetParam assigns it. InitialiseGrid, GetVoucherData and FillRows all read it.
    ''' </summary>
    Public DisplayOptions As ParamSalesPurchaseBillsPending
    ''' <summary>
    ''' Refilled by InitialiseGrid on each run, and PutGrandTotal reads its totals after the second
    ''' FillRows pass.
    ''' </summary>
    Public data As Collection.SalePending.VoucherData
    Private bEscape As Boolean
    Private cTotalPendingQty As Decimal
    Private arSymbols As String()
    Private arExpandedTrackingNumber As String()
    Private bExpandedTrackingNumber As Boolean
    Private lNewRow As Integer
    ''' <summary>
    ''' FillRows sets columns 1 to 5 to zero width. The headings run from TrackingDate (6) to
    ''' TotValue (16).
    ''' </summary>
    Private Enum ECOL
        COL1 = 1
        COL2 = 2
        COL3 = 3
        TempBtch = 4
        TempGdwn = 5
        TrackingDate = 6
        TrackingNo = 7
        ItemName = 8
        BatchName = 9
        VchrQty = 10
        VSymbol_AtSign = 11
        VchrRate = 12
        InitialQty = 13
        PendingQty = 14
        Rate = 15
        TotValue = 16
    End Enum

    Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Reruns the grid build with the options already held; ShowCustomize comes here.
    ''' </summary>
    Private Sub Customize()


        Me.InitialiseGrid()
        Me.ShowGrid()
    End Sub

    Private Sub InitialiseGrid()
        Try
            Cursor = Cursors.WaitCursor

            Dim oStyle As GridExtensions.Formatting
            oStyle = New GridExtensions.Formatting

            ' DisplayOptions must be set before this point. FillRows is called twice over the same
            ' rows: first those still pending, then (flag False) those billed in full.
            Me.data = GetVoucherData()
            ' Clearing the rows first lets a rerun rebuild the list instead of appending to it.
            ' FillRows then adds each row at RowCount + 1.
            grd.RowCount = 0
            Me.FillRows(Me.data.VoucherRows, True, DisplayOptions.ReportHeader())
            ' The second pass ends by adding the grand total row, so the total always comes last,
            ' after any fully billed lines.
            Me.FillRows(data.VoucherRows, False, DisplayOptions.ReportHeader())


        Finally
            Cursor = Cursors.Default

        End Try

    End Sub

    Public Sub ShowGrid()

        Try

            Dim oStyle As GridExtensions.Formatting

            oStyle = New GridExtensions.Formatting()
            oStyle.SetBorders(grd.Table.CoveredRange, New GridBorder(GridBorderStyle.None))

            Dim iCol As Integer = 1
            Dim iCurRow As Integer = 0
            Dim Find As Boolean = False


        Finally

        End Try
    End Sub

    Private Sub FillRows(ByRef rows As Collection.SalePending.VoucherRowCollection, ByVal DisplyOptionsFlag As Boolean, ByVal sDisplayOptionsString As String)
        Dim lRowIndex As Integer = 1
        Dim lColIndex As Integer = 0
        Dim row As Collection.SalePending.VoucherRow
        Dim lngRecordCount As Integer = 0
        Dim intRecordSetCount As Integer = 0
        Dim lngCount As Integer = 0
        Dim bProcessRows As Boolean
        Dim sAtrate As String
        Dim sPrevSymb As String
        Dim lFirstRowInAlt As Integer = 1

        With grd
            ' ColCount is 16 (TotValue), so the eleven headings fill columns 6 to 16 of row 0.
            ' Each pass rewrites the same heading text.
            .ColCount = ECOL.TotValue
            For lColIndex = ECOL.COL1 To ECOL.TempGdwn
                .ColWidths(lColIndex) = 0
            Next
            .ColWidths(ECOL.ItemName) = 160
            Dim headings As String() = {"Date", "Note No.", "Stock Item", "Party", "Quantity", "", "Rate", "Original Qty", "Pending Qty", "Rate", "Value"}
            For lColIndex = 0 To headings.Length - 1
                .Alpha(0, ECOL.TrackingDate + lColIndex) = headings(lColIndex)
            Next
            ' One row per note line: those still pending first (flag True), then those billed in full
            ' when the options ask for them too (ShowDetailed).
            For Each row In rows
                ' GetVoucherData never yields a negative pending quantity, so the two tests split
                ' the rows cleanly and no line appears twice. Example: quantity 10 with 4 billed
                ' leaves 6 pending and is listed in the first pass. With 10 or more billed,
                ' pending is 0 and the line is listed in the second pass only when ShowDetailed is
                ' True.
                bProcessRows = If(DisplyOptionsFlag, row.PendingQty <> 0, row.PendingQty = 0 AndAlso DisplayOptions.ShowDetailed)
                If Not bProcessRows Then Continue For
                .RowCount = .RowCount + 1
                ' Each new row goes at the new RowCount, so within each pass lines keep the
                ' query's date order.
                lRowIndex = .RowCount
                .Date(lRowIndex, ECOL.TrackingDate) = row.VoucherDate
                .Alpha(lRowIndex, ECOL.TrackingNo) = row.TrackingNo
                .Alpha(lRowIndex, ECOL.ItemName) = row.ItemName
                ' The party name goes into the BatchName column, the one headed Party.
                .Alpha(lRowIndex, ECOL.BatchName) = row.LedgerName
                .Float(lRowIndex, ECOL.InitialQty) = row.InitialQuantity
                .Float(lRowIndex, ECOL.PendingQty) = row.PendingQty
                .Float(lRowIndex, ECOL.Rate) = row.Rate
                .Float(lRowIndex, ECOL.TotValue) = row.Amount
            Next
        End With
        ' Only the second pass adds the total, so exactly one Grand Total row follows the whole
        ' list.
        If Not DisplyOptionsFlag Then PutGrandTotal(data)
    End Sub
    Public Sub FillDetailRows(ByRef ldataRow As Integer, ByRef Detailrows As Collection.SalePending.DetailRowCollection)
        Dim lColIndex As Integer
        Dim row As Collection.SalePending.DetailRow
        Dim oStyle As GridExtensions.Formatting
        oStyle = New GridExtensions.Formatting

        With grd

        End With
    End Sub
    ''' <summary>
    ''' The total row puts its label in the Stock Item column, beside the sums of pending quantity
    ''' and value. Those sums cover every note line, and fully billed lines add zero to both.
    ''' </summary>
    Private Sub PutGrandTotal(ByVal data As Collection.SalePending.VoucherData)
        Dim oStyle As GridExtensions.Formatting
        oStyle = New GridExtensions.Formatting
        grd.RowCount = grd.RowCount + 1
        With grd
            .Alpha(.RowCount, ECOL.ItemName) = "Grand Total"
            .Float(.RowCount, ECOL.PendingQty) = data.TotalQty
            .Float(.RowCount, ECOL.TotValue) = data.TotalValue
        End With


    End Sub

    ''' <summary>
    ''' The delivery notes (sales) or receipt notes (purchase) of the options' kind with what of each
    ''' line the sales or purchase invoices naming the note (InvoiceDelNotes) have billed: the
    ''' pending quantity valued at the note's rate, totalled.
    ''' </summary>
    Private Function GetVoucherData() As Collection.SalePending.VoucherData
        Dim result As New Collection.SalePending.VoucherData
        ' For each note line n of kind @p0, the subquery sums quantities on lines of kind @p1.
        ' Those lines must belong to vouchers listed in InvoiceDelNotes against n's VoucherNumber
        ' and be for the same stock item. ISNULL turns no match into 0. Sales options pass 4 and
        ' 20, and purchase options pass 16 and 11, in that order.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT n.VoucherNumber, n.VoucherDate, n.PartyName, n.StockItemsID, n.ItemName, n.GodownName, n.Quantity, n.Rate, " &
            "ISNULL((SELECT SUM(b.Quantity) FROM StockVoucherLines b INNER JOIN InvoiceDelNotes d ON d.VouchersID = b.VouchersID " &
            "WHERE d.ShipDeliveryNote = n.VoucherNumber AND b.StockItemsID = n.StockItemsID AND b.Kind = @p1), 0) AS Billed " &
            "FROM StockVoucherLines n WHERE n.Kind = @p0 ORDER BY n.VoucherDate, n.VouchersID",
            If(DisplayOptions.IsSalesPending, 4, 16), If(DisplayOptions.IsSalesPending, 20, 11))
        For Each r As DataRow In dt.Rows
            Dim row As New Collection.SalePending.VoucherRow With {.StockItemID = CInt(r("StockItemsID")), .VoucherDate = CDate(r("VoucherDate")),
                .TrackingNo = r("VoucherNumber").ToString(), .ItemName = r("ItemName").ToString(), .LedgerName = r("PartyName").ToString(),
                .GodownName = r("GodownName").ToString(), .InitialQuantity = CDec(r("Quantity")), .Rate = CDec(r("Rate"))}
            ' Billing more than the note held is floored at zero, so pending never goes negative.
            ' Example: quantity 10 with 4 billed gives 6, and with 12 billed gives 0.
            row.PendingQty = Math.Max(0D, CDec(r("Quantity")) - CDec(r("Billed")))
            ' Example: 6 pending at a rate of 12.5 gives 75. The totals below are sums of these
            ' per-line figures.
            row.Amount = row.PendingQty * row.Rate
            result.VoucherRows.Add(row)
            result.TotalQty += row.PendingQty
            result.TotalValue += row.Amount
        Next
        Return result
    End Function

    Private Sub ExpandPurchaseOrSale(ByVal lRow As Integer)


    End Sub

    Public Sub ExpandPurchaseSalePending(ByVal lRow As Integer, ByRef rows As Collection.SalePending.VoucherRowCollection)
    End Sub
    Private Sub frmSalesPurchaseBillsPending_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim oStyle As GridExtensions.Formatting

        oStyle = New GridExtensions.Formatting

        With grd

        End With
        CustomizeView()

    End Sub
    Private Sub frmSalesPurchaseBillsPending_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Dim oGrid As GridExtensions.MyGridControl
        Dim iTotalWidth As Integer
        Dim TempWidth As Integer
        Dim lCol As Integer

        ' Nothing is done when the form has no active grid.
        oGrid = CType(Me.ActiveGrid, GridExtensions.MyGridControl)
        If oGrid Is Nothing Then Exit Sub

        Me.SuspendLayout()
        ' Me.Controls holds only the form's direct children, so grids inside container controls
        ' are not suspended here.
        For Each c As Control In Me.Controls
            If TypeOf c Is GridExtensions.MyGridControl Then CType(c, GridExtensions.MyGridControl).SuspendLayout()
        Next


        For Each c As Control In Me.Controls
            If TypeOf c Is GridExtensions.MyGridControl Then CType(c, GridExtensions.MyGridControl).ResumeLayout()
        Next
        Me.ResumeLayout()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Both this handler and grd_KeyDown handle grd.KeyDown, so a key pressed in the grid raises
    ''' both.
    ''' </summary>
    Private Sub frmSalesPurchaseBillsPending_KeyDown(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown, MyBase.KeyDown

    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged
        Dim iCol As Integer

        With grdGT
            ' Every pass sets the same colour on row 1 of grdGT, so the result does not depend on
            ' the column count.
            For iCol = 1 To .ColCount Step 1
                .Rows(1).BackColor = ColorGhostWhite '
            Next
        End With
    End Sub

    Private Sub GridCellRightClickEvent(ByVal rowindex As Integer)
    End Sub

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick


    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown


    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

    End Sub

    Public Shadows Sub RefreshReport(ByVal sender As Object) Implements NORSAVANIntfce.IReportForm.RefreshReport
        ' Goes through the parameterless SetParam, so the current options are replaced by defaults
        ' and the report returns to the purchase side.
        Me.SetParam()
    End Sub

    Private Sub ShowCustomize(ByVal eTab As NORSAVANIntfce.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements NORSAVANIntfce.IReportForm.ShowCustomize
        ' Rebuilds with the current DisplayOptions. eTab, iUserTabIndex and selectControl are not
        ' read.
        Me.Customize()
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' CStr on an enum value gives its underlying number as text.
        Return CStr(eBELMEVELWindowIDs.en_frmPendingBills)

    End Function

    Public Shadows Sub SetParam(Optional ByVal fileName As String = "") Implements NORSAVANIntfce.IReportForm.SetParam
        Try
            Cursor = Cursors.WaitCursor
            'Set The Display Options
            DisplayOptions = New ParamSalesPurchaseBillsPending
            ' Fresh options have IsSalesPending False and ShowDetailed False, so a default run
            ' lists only purchase-side lines that are still pending.
            DisplayOptions.Reset()
            'GetGrid Data
            Me.InitialiseGrid()
            Me.ShowGrid()
        Finally
            Cursor = Cursors.Default

        End Try
    End Sub

    Public Shadows Sub SetParam(ByVal Options As Object) Implements NORSAVANIntfce.IReportForm.SetParam
        Try
            Cursor = Cursors.WaitCursor

            ' CType throws InvalidCastException for any other options type. Nothing would leave
            ' DisplayOptions null, so GetVoucherData would then throw when it reads
            ' IsSalesPending.
            DisplayOptions = CType(Options, ParamSalesPurchaseBillsPending)


            Me.InitialiseGrid()
            Me.ShowGrid()

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Public Sub ResizeToFit() Implements NORSAVANIntfce.IReportForm.ResizeToFit

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)

        Me.Width = MDIHELPER.GetMDIParent.DockPanel.Width - 20 - Me.DockPanel.DockGripBox.Width
        Me.Height = MDIHELPER.GetMDIParent.DockPanel.Height - 20 - Me.DockPanel.DockGripBox.Height

    End Sub

    Public Shadows Sub UpdateReport() Implements NORSAVANIntfce.IReportForm.UpdateReport

    End Sub

    Public Function GetReportTitle() As String Implements NORSAVANIntfce.IReportForm.GetReportTitle

        Return "Pending Sales Purchase Bills"

    End Function
    Public Function GetDateRange() As String Implements NORSAVANIntfce.IReportForm.GetDateRange
        Return ""
    End Function


    Public Overloads Function GetGridMergeOrder() As Boolean() Implements NORSAVANIntfce.IReportForm.GetGridMergeOrder
        Return New Boolean() {True, True, True}
    End Function

    Public Overloads Function GetGrids() As GridControl() Implements NORSAVANIntfce.IReportForm.GetGrids
        Return New GridControl() {grd, grdGT}
    End Function

    Protected Overrides Function GetXML() As String

    End Function
End Class
