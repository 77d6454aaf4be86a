' Builds the order details report in one grid. It runs for sales orders and then purchase orders,
' fetching voucher data through OrderDetailsData each time. Each run adds up to three parts:
' outstanding orders, cleared orders, and goods moved without a matching order. Every part has a
' heading row, one row per order line, optional rows for the vouchers that met each line, and a
' total row. SetParam must run first, because it creates the ParamOrderDetails that ShowGrid,
' SetColumnWidths and FillRows read, and hands that same object to the base class as Options.
' UpdateReport redraws only while those options are unsolved or dirty, and ShowGrid clears the
' dirty flag when it finishes.
Imports BELMEVEL.Utility.StringFunctions
Imports Syncfusion.Windows.Forms.Grid.GridControl
Imports GridExtensions
Imports BELMEVEL.Reports.Enumerators
Imports VB = Microsoft.VisualBasic
Imports UDCCollection = BELMEVEL.UDCs.UDCCollection
Imports BELMEVEL.Reports.Collection.OrderDetails
Imports BELMEVEL.Reports.Collection

<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.Crimson_Lake)> _
Public Class frmOrderDetails
    Inherits BaseReports
    Implements IReportForm
    Implements IWindowID

#Region " Local Variables "

    'This is a private instance of the ReportOptions class
    Private DisplayOptions As ParamOrderDetails

    ''' <summary>
    ''' Grid column numbers, counted from 1 so that DueOn comes out as 16, the grid's column count.
    ''' SetColumnWidths looks each heading up at the member's value minus one, so members, heading
    ''' array and loop must stay in step.
    ''' </summary>
    Private Enum ECol
        Col1 = 1
        Col2
        Batch
        GodownName
        NoOfDueDays
        VchrDate
        OrderNo
        PartyName
        ChildVchrNo
        ChildQty
        ChildSymbol
        OrdQty
        BalanceQty
        Rate
        Value
        DueOn
    End Enum

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Routines specifc to Claculations "

#Region "GridInitialization"

    ''' <summary>
    ''' Sets ReportTitle, which ShowGrid copies into the window caption straight after calling this.
    ''' </summary>
    Private Sub Customize()
        Me.MenuItem = True
        Me.ReportTitle = "Order Details"

    End Sub

    Private Sub InitialiseGrid()

    End Sub

#End Region

    Private Sub CheckRowStatusForExpansion(ByVal lRow As Integer)
    End Sub

#End Region

#Region "  Sub shows all Details after making all required calculations and entries "

    Private Sub ExpandOrderDetails(ByVal lRow As Integer)

    End Sub

    ''' <summary>The grid's columns: their headings and widths (the batch and godown columns only when the options ask for them).</summary>
    Private Sub SetColumnWidths()
        ' ColCount is taken from the last ECol member so every member gets a column. A member
        ' added after DueOn needs this line, the heading array and the loop bound changed
        ' together.
        grd.ColCount = ECol.DueOn
        ' Headings line up with ECol by position: index 0 is Col1 and index 10 is ChildSymbol, and
        ' both are blank.
        Dim headings As String() = {"", "Stock Item", "Batch", "Godown", "Overdue Days", "Date", "Order No.", "Party", "Voucher", "Quantity", "", "Ordered Qty", "Balance Qty", "Rate", "Value", "Due On"}
        For c As Integer = ECol.Col1 To ECol.DueOn
            grd(0, c).Text = headings(c - 1)
            ' Widths are 20 for Col1 and ChildSymbol, 240 for the stock item column, 140 for the
            ' party column and 85 for every other column.
            grd.ColWidths(c) = If(c = ECol.Col1 OrElse c = ECol.ChildSymbol, 20, If(c = ECol.Col2, 240, If(c = ECol.PartyName, 140, 85)))
        Next
        ' The batch and godown columns follow the same flag and stay hidden unless
        ' bOrderWiseBatchLocation is set.
        grd.Cols.Hidden(ECol.Batch) = Not DisplayOptions.bOrderWiseBatchLocation
        grd.Cols.Hidden(ECol.GodownName) = Not DisplayOptions.bOrderWiseBatchLocation
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the whole grid: the layout comes first, then RowCount is set to 0 so rows from an
    ''' earlier draw are dropped before the parts are appended.
    ''' </summary>
    Public Sub ShowGrid()

        Call SetColumnWidths()
        Call Customize()
        Text = ReportTitle
        grd.RowCount = 0
        ' The sales orders' parts, then the purchase orders', each as the options tick it.
        For Each sales As Boolean In {True, False}
            ' IsSalesOrder is set on the shared options object before the data object is built
            ' from it, so each GetData call sees which side to fetch. After the loop the flag is
            ' left at False.
            DisplayOptions.IsSalesOrder = sales
            Dim data As VoucherData = CType(New OrderDetailsData With {.Options = DisplayOptions}.GetData(), VoucherData)
            Dim kind As String = If(sales, "Sales", "Purchase")
            ' Each part appears only if its option for the current side is set. For example, on
            ' the purchase pass the outstanding part follows boutstandingPO, which SetParam turns
            ' on.
            FillRows(data.Outstanding, If(sales, DisplayOptions.boutstandingSO, DisplayOptions.boutstandingPO), "Outstanding " & kind & " Orders")
            FillRows(data.Cleared, If(sales, DisplayOptions.bclearedSO, DisplayOptions.bclearedPO), "Cleared " & kind & " Orders")
            ' The third part's heading differs by side, while its flag is bUnMatchedGoodsDel for
            ' sales and bUnMatchedGoodsRcd for purchases.
            FillRows(data.Goods, If(sales, DisplayOptions.bUnMatchedGoodsDel, DisplayOptions.bUnMatchedGoodsRcd), If(sales, "Goods Delivered but Order not Received", "Goods Received but Order not Sent"))
        Next
        ' Clearing IsDirty after drawing stops UpdateReport and RefreshReport from redrawing until
        ' the options change again.
        DisplayOptions.IsDirty = False
    End Sub

    ''' <summary>A part of the report (when its option is ticked and it has rows): its heading, each order line (with what met it when detailed), its total.</summary>
    Private Sub FillRows(ByRef rows As Collection.OrderDetails.VoucherRowCollection, ByVal DisplyOptionsFlag As Boolean, ByVal sDisplayOptionsString As String)
        ' A part whose option is off, or which has no rows, adds nothing, not even a heading or a
        ' total row.
        If Not DisplyOptionsFlag OrElse rows.Count = 0 Then Return
        ' Rows are only ever appended by raising RowCount, so the new row's index equals the new
        ' count.
        grd.RowCount += 1
        grd(grd.RowCount, ECol.Col2).Text = sDisplayOptionsString
        For Each row As VoucherRow In rows
            grd.RowCount += 1
            Dim r As Integer = grd.RowCount
            grd(r, ECol.Col2).Text = row.StockItemName
            ' Overdue days are written only when positive; zero or a negative value leaves the
            ' cell blank.
            If row.OverDue > 0 Then grd(r, ECol.NoOfDueDays).Text = row.OverDue.ToString()
            grd(r, ECol.VchrDate).Text = row.VoucherDate.ToString("d-MMM-yyyy")
            grd(r, ECol.OrderNo).Text = row.OrderNo
            grd(r, ECol.PartyName).Text = row.PartyName
            ' N2 gives two decimals with group separators in the current culture, so 1234.5 shows
            ' as 1,234.50.
            grd(r, ECol.OrdQty).Text = row.OrderQty.ToString("N2")
            grd(r, ECol.BalanceQty).Text = row.BalancedQty.ToString("N2")
            grd(r, ECol.Rate).Text = row.Rate.ToString("N2")
            grd(r, ECol.Value).Text = row.Amount.ToString("N2")
            grd(r, ECol.DueOn).Text = row.DueOn.ToString("d-MMM-yyyy")
            ' Detail rows need both bDetailed and a DetailRows collection that is not Nothing. r
            ' comes back pointing at the last detail row, but the next order line is placed by
            ' RowCount rather than by r.
            If DisplayOptions.bDetailed AndAlso row.DetailRows IsNot Nothing Then FillDetailRows(r, row.DetailRows)
        Next
        ' The total goes on the row straight after the last row written, detail rows included. The
        ' sums are taken over the rows cast to IVoucherRow; the order quantity is passed as an
        ' Integer and the balance and value as Decimal, all shown with 2 decimals.
        DisplayTotal(grd.RowCount + 1, "", CInt(rows.Cast(Of IVoucherRow)().Sum(Function(x) x.OrderQty)), rows.Cast(Of IVoucherRow)().Sum(Function(x) x.BalancedQty), rows.Cast(Of IVoucherRow)().Sum(Function(x) x.Amount), 2)
    End Sub

    ''' <summary>The vouchers that met the order line at rowIndex, each on a row below it; rowIndex moves to the last.</summary>
    Public Sub FillDetailRows(ByRef rowIndex As Integer, ByVal Detailrows As Collection.OrderDetails.DetailRowCollection)
        ' Each detail appends a new row and moves rowIndex to it. An empty collection adds nothing
        ' and leaves rowIndex as it was passed.
        For Each d As IDetailRow In Detailrows
            grd.RowCount += 1
            rowIndex = grd.RowCount
            grd(rowIndex, ECol.VchrDate).Text = d.VoucherDate.ToString("d-MMM-yyyy")
            ' The voucher cell joins Abbr and VoucherNo with a single space.
            grd(rowIndex, ECol.ChildVchrNo).Text = d.Abbr & " " & d.VoucherNo
            grd(rowIndex, ECol.ChildQty).Text = d.Quantity.ToString("N2")
        Next
    End Sub

    ''' <summary>The part's total on row lEndRow: ordered and balance quantities and the balance's value.</summary>
    Private Sub DisplayTotal(ByVal lEndRow As Integer, ByVal sSymbol As String, ByVal totOrdQty As Integer, ByVal totBalQty As Decimal, ByVal totValue As Decimal, ByVal decimalplaces As Integer)
        ' Raising RowCount to lEndRow creates the total row; FillRows passes RowCount + 1, so
        ' exactly one row is added.
        grd.RowCount = lEndRow
        grd(lEndRow, ECol.Col2).Text = "Total"
        ' sSymbol is appended only to the ordered quantity. decimalplaces builds the format
        ' string, so 2 gives "N2".
        grd(lEndRow, ECol.OrdQty).Text = totOrdQty.ToString("N" & decimalplaces) & sSymbol
        grd(lEndRow, ECol.BalanceQty).Text = totBalQty.ToString("N" & decimalplaces)
        grd(lEndRow, ECol.Value).Text = totValue.ToString("N" & decimalplaces)
    End Sub

#Region "  Events Handling to handle changes to the Report "

    Private Sub frmOrderDetails_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Sets properties for the Newly created Grid Control
        InitialiseGrid()

        'Report Columns are not properly displayed with extra space. So, Resize Event is called 
        'on Form Load to display the window in correct size.
        Me.frmOrderDetails_Resize(Me, New System.EventArgs)

    End Sub

    Private Sub frmOrderDetails_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ResizeCtrl()
    End Sub

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' sender is read late-bound as the grid, and its current cell's row goes to DrillDown
            ' just as a double click's row does.
            Dim rowIndex As Integer = sender.CurrentCell.RowIndex
            DrillDown(rowIndex)
        End If
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer)  'DrillDown

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        DrillDown(e.RowIndex)
    End Sub

#End Region

    'showing Customize Dialog box
    'UpdateReport is called In case of Change in Customize or OK Button click - in the base class OKButton_Click Method

    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' Redraws in one of two cases. Either a pending customization is undone and the report is
        ' redrawn with ShowReportOnPrint set, or the options are dirty. Otherwise the grid is left
        ' as it is.
        EndWaitCursor()
        'code dealing with Change in Customize 
        'Either filter values, sort order or TabIndex 
        Me.ResetReportChangeItems()

        If _isReportCustomized Then
            ShowReportOnPrint = True
            UndoReportCustomized(_isReportCustomized, ReportChangeItems, True, Me)
            UpdateReport()
        ElseIf Options.IsDirty() = True Then
            UpdateReport()
        End If
    End Sub

    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        Dim ciControl As DALTANIA.CustomInit
        'This is the class reference 
        Options.SysTo = Report.SysTo
        ciControl = New DALTANIA.CustomInit(eTab, "Output Options", Options, _
                             iUserTabIndex, Me.ShowReportOnDialogChange)
        ciControl.SetImage(ImageLibrary.getdatasource)
        ciControl.SetHelpItem("WINDOWS.WRITINGS.CUSTOMIZINGOUTPUT")
        ciControl.ShowDialog()
    End Sub

    'Adding IWindowID Members
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Fixed identifier returned for this window through IWindowID.
        Return "AA4D863D-AF12-41dd-BE40-374D5D12B4A5"
    End Function

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

        SetFormIcon(Me, "getdatasource")

        ' New options start with outstanding sales orders, outstanding purchase orders and
        ' detailed rows turned on; the other flags keep their defaults.
        DisplayOptions = New ParamOrderDetails() With {.boutstandingSO = True, .boutstandingPO = True, .bDetailed = True}
        Me.DeliveredNotPosted = False
        Me.PickBom = False
        'Processing Dialog arguments depending on what source the Dialog has been called 
        'from
        DisplayOptions.Source = Me.Source

        DisplayOptions.SetReportParameter()
        ' Assigning MyBase.Options makes the base class and this form share one object, so the
        ' IsDirty that RefreshReport checks is the flag ShowGrid clears.
        MyBase.Options = DisplayOptions
        SetFormCustomizations(Me, Options)
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' Only unsolved options lead anywhere. They are then replaced by fresh defaults from
        ' SetParam(), and the values in the passed object are not copied. Solved options change
        ' nothing.
        If CType(Options, ParamOrderDetails).IsSolved = False Then
            Call SetParam()
        End If
    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
        ResizeRepToFit()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Or evaluates both sides, and either unsolved or dirty options trigger a full redraw.
        ' Otherwise the form customizations are reset and the grid is kept.
        If DisplayOptions.IsSolved = False Or DisplayOptions.IsDirty Then
            ShowGrid()
        Else
            ResetFormCustomizations(Me, Options)
            Exit Sub
        End If
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Order Details"
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return DisplayOptions.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        ' Returning Nothing gives callers no merge order for the grid.
        Return Nothing
    End Function
    Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' This report has a single grid, returned as a one-element array.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd}
    End Function
    Private Sub frmOrderDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F10 moves focus to the panel and then to the grid, so keyboard navigation lands in the
        ' report.
        If e.KeyCode = Keys.F10 Then
            pnlGridContainer.Focus()
            grd.Focus()
        End If
    End Sub
    Protected Overrides Function GetXML() As String
        ' Exports the panel's controls, placed from origin (0, 0), together with the options' back
        ' colour.
        Return Legends.XMLForm.ToXML(Me.pnlGridContainer.Controls, New Point(0, 0), Me.Options.BackColor)
    End Function


End Class

''' <summary>
''' Report options for the order details form. Two sets of settings sit side by side: the
''' field-backed properties that implement IParamOrderDetails, and the auto-properties at the end
''' (bDetailed, boutstandingSO and the rest) that frmOrderDetails reads. They have separate storage,
''' so setting one never changes the other.
''' </summary>
<Serializable()> _
Public Class ParamOrderDetails
    Inherits ReportOptionsBase
    Implements IParamOrderDetails

#Region " Local Variables "

    Private mStockItemName As String
    Private mStockItemID As Integer
    Private mLedgerID As Integer
    Private mLedgerName As String
    ''' <summary>
    ''' Backs IsSalesOrder, which ShowGrid switches between its sales and purchase passes.
    ''' </summary>
    Private mIsSalesOrder As Boolean
    Private mIsOutStandingSalesOrders As Boolean
    Private mIsClearedSalesOrders As Boolean
    Private mIsGoodsDeldOrdersNotRecd As Boolean
    Private mIsOutStandingPurchaseOrders As Boolean
    Private mIsClearedPurchaseOrders As Boolean
    Private mIsGoodsRecdOrdersNotSent As Boolean
    Private mIsBatchLocationDetails As Boolean
    Private mShowDetailed As Boolean

#End Region

#Region " Property Definition "

    Property StockItemName() As String Implements IParamOrderDetails.StockItemName
        Get
            Return mStockItemName
        End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property

    Property StockItemID() As Integer Implements IParamOrderDetails.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

    Property LedgerID() As Integer Implements IParamOrderDetails.LedgerID
        Get
            Return mLedgerID
        End Get
        Set(ByVal Value As Integer)
            mLedgerID = Value
        End Set
    End Property

    Property LedgerName() As String Implements IParamOrderDetails.LedgerName
        Get
            Return mLedgerName
        End Get
        Set(ByVal Value As String)
            mLedgerName = Value
        End Set

    End Property

    Public Property IsSalesOrder() As Boolean Implements IParamOrderDetails.IsSalesOrder
        Get
            Return mIsSalesOrder
        End Get
        Set(ByVal Value As Boolean)
            mIsSalesOrder = Value
        End Set
    End Property

    Property IsOutStandingSalesOrders() As Boolean Implements IParamOrderDetails.IsOutStandingSalesOrders
        Get
            Return mIsOutStandingSalesOrders
        End Get
        Set(ByVal Value As Boolean)
            mIsOutStandingSalesOrders = Value
        End Set
    End Property

    Property IsClearedSalesOrders() As Boolean Implements IParamOrderDetails.IsClearedSalesOrders
        Get
            Return mIsClearedSalesOrders
        End Get
        Set(ByVal Value As Boolean)
            mIsClearedSalesOrders = Value
        End Set
    End Property

    Property IsGoodsDeldOrdersNotRecd() As Boolean Implements IParamOrderDetails.IsGoodsDeldOrdersNotRecd
        Get
            Return mIsGoodsDeldOrdersNotRecd
        End Get
        Set(ByVal Value As Boolean)
            mIsGoodsDeldOrdersNotRecd = Value
        End Set
    End Property

    Property IsOutStandingPurchaseOrders() As Boolean Implements IParamOrderDetails.IsOutStandingPurchaseOrders
        Get
            Return mIsOutStandingPurchaseOrders
        End Get
        Set(ByVal Value As Boolean)
            mIsOutStandingPurchaseOrders = Value
        End Set
    End Property

    Property IsClearedPurchaseOrders() As Boolean Implements IParamOrderDetails.IsClearedPurchaseOrders
        Get
            Return mIsClearedPurchaseOrders
        End Get
        Set(ByVal Value As Boolean)
            mIsClearedPurchaseOrders = Value
        End Set
    End Property

    Property IsGoodsRecdOrdersNotSent() As Boolean Implements IParamOrderDetails.IsGoodsRecdOrdersNotSent
        Get
            Return mIsGoodsRecdOrdersNotSent
        End Get
        Set(ByVal Value As Boolean)
            mIsGoodsRecdOrdersNotSent = Value
        End Set
    End Property
    Property IsBatchLocationDetails() As Boolean Implements IParamOrderDetails.IsBatchLocationDetails
        Get
            Return mIsBatchLocationDetails
        End Get
        Set(ByVal Value As Boolean)
            mIsBatchLocationDetails = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamOrderDetails.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            mShowDetailed = Value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

#Region " Reset and Save "

    Public Overrides Sub Reset()
        MyBase.Reset()
        ' The base reset runs first, then only mIsBatchLocationDetails is cleared.
        ' bOrderWiseBatchLocation, which decides whether the batch and godown columns show, is a
        ' separate property that this does not touch.
        IsBatchLocationDetails = False
    End Sub
#End Region

#End Region

    ' End of class definition 
    Public Property DateFrom As Date
    Public Property DateTo As Date
    ''' <summary>
    ''' Read by UpdateReport and SetParam(Object) to decide whether the report is rebuilt.
    ''' </summary>
    Public Property IsSolved As Boolean
    Public Property Source As Object
    Public Property bDetailed As Boolean
    Public Property bOrderWiseBatchLocation As Boolean
    Public Property bUnMatchedGoodsDel As Boolean
    Public Property bUnMatchedGoodsRcd As Boolean
    Public Property bclearedPO As Boolean
    Public Property bclearedSO As Boolean
    Public Property boutstandingPO As Boolean
    Public Property boutstandingSO As Boolean
    Public Property strLedgerName As Object
    Public Property strStockItemName As Object
End Class
