' Shows a profit and loss account in two grids. SetParam stores a ParamProfitLoss in
' DisplayOptions and in the base Options. UpdateReport, also reached through RefreshReport, passes
' those options to the shared ParamProfitLoss.DisplayPL, which sums the period's voucher
' allocations into group rows holding ledger rows. UpdateReport then writes each group and its
' indented ledgers into grd, and the nett profit or loss into grdGT. SetParam has to run first,
' because DisplayPL reads StartDate and EndDate from DisplayOptions, and Ctrl+D flips ShowDetailed
' on that same options object.
Imports ADODB
Imports BELMEVEL.BELMEVELDataException
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports BELMEVEL.Reports.Collection

<Serializable()> _
<ColorSchemeAttribute(902)> _
Partial Public Class frmPL
    Inherits BaseReports
    Implements IReportForm, IWindowID

    Private pldatamerge As PLMergeData
    Private merge As Collection.BalanceSheet.Data
    Private arrColumnRange() As ColumnRange(Of ParamProfitLoss)
    Private arrColGroupId() As String
    Private arrCompanyDate As ArrayList
    Private arrTotal() As Decimal
    Public DisplayOptions As ParamProfitLoss
    Private data As Collection.BalanceSheet.Data
    Private flagAutoRepeat As Boolean
    ''' <summary>
    ''' Set by UpdateReport to income less expenses; its sign picks the "Nett Profit" or "Nett Loss"
    ''' label in grdGT.
    ''' </summary>
    Public cNett As Decimal
    Public cGross As Decimal
    Private rsPL As Recordset
    Private dicAmount As Hashtable
    Private dicStock As Hashtable
    Private bRefreshRecord As Boolean
    ''' <summary>
    ''' grd_CellClick, grd_CellDoubleClick and DrillDown compare cell positions against iStartCol
    ''' and dStartrow before acting; as Integer fields they start at 0.
    ''' </summary>
    Private iStartCol As Integer, dStartrow As Integer, iTotalCol As Integer
    Private cDrAmount As Decimal
    Private cCrAmount As Decimal
    Private cSalesBillsPending As Decimal
    Private cPurchaseBillsPending As Decimal
    Private cOpeningStock As Decimal
    Private cClosingStock As Decimal


#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' grd exists only once InitializeComponent has built the controls, so the grid set-up has
        ' to follow that call.
        ExGridInitialize(grd)
        grd.HelpSearchEnabled = False

        cSalesBillsPending = 0
        cPurchaseBillsPending = 0
        cOpeningStock = 0
        cClosingStock = 0


        'Add any initialization after the InitializeComponent() call

    End Sub
#End Region

    Public Sub Customize()
    End Sub

    Private Sub ShowGridNew()
    End Sub

    Private Sub FillXmlData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal amountCol As Integer, ByVal perCol As Integer, ByVal rows As RowCollection, ByRef level As Integer, ByVal bUptoGt As Boolean)
    End Sub

    Private Sub FillXmlMergeData(ByRef rows As RowCollection, ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal camountCol As Integer, ByVal perCol As Integer, ByRef level As Integer, ByVal pIndex As Integer, ByRef cAmount() As Decimal, ByVal name As String)
    End Sub

    Private Sub FillXmlMergeData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal camountCol As Integer, ByVal perCol As Integer, ByRef level As Integer, ByVal pIndex As Integer, ByRef cAmount() As Decimal, ByVal name As String, Optional ByVal nature As String = Nothing)
    End Sub

    Private Sub FillMergeAmount(ByVal rowindex As Integer, ByVal childamountcol As Integer, ByVal camountcol As Integer, ByVal percol As Integer, ByVal col As ColGroup, ByVal row As Row, ByVal level As Integer, ByVal pIndex As Integer, ByRef cAmt As Decimal)
    End Sub

    Private Function FindRows(ByVal positionIndex As Integer, Optional ByVal name As String = "", Optional ByVal nature As String = Nothing) As RowCollection
        Return Nothing
    End Function

    Private Function FindRows(ByVal rows As RowCollection, ByVal positionIndex As Integer, Optional ByVal name As String = "", Optional ByVal nature As String = Nothing) As RowCollection
        Return Nothing
    End Function

    Private Sub ShowGridNewVer()
    End Sub

    Private Sub FillHeader()
    End Sub

    Public Sub SetarrColumnrangeDetails(ByVal childamountcol As Integer, ByVal camountcol As Integer, ByVal percol As Integer, ByVal cols As ColGroupCollection)
    End Sub

    Private Sub frmPL_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FormLoading = True
        Dim strReports As String
        strReports = String.Empty

        EnableGridSorting(Me.grd)
        ExGridInitialize(grd)

        grd.AllowSelection = Syncfusion.Windows.Forms.Grid.GridSelectionFlags.None

        ' Without write permission the grid loses column insert, column delete and range
        ' selection, and is disabled; lblMergeTitle is hidden as well.
        If Me.GrantWrite() = False Then
            Me.grd.Options.AllowInsertCols = False
            Me.grd.Options.AllowDeleteCols = False

            Me.grd.Options.RangeSelection = False

            Me.grd.Enabled = False
            lblMergeTitle.Visible = False
        End If

        FormLoading = False

    End Sub


    Private Sub frmPL_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
    End Sub


    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If GetActiveGridControl(Me) Is Nothing Then Exit Sub

        If DrilldownEnable And Me.grd.Cols.Current <> 0 Then
            ' Keys.Enter and Keys.Return have the same value, so both tests match the same key.
            If e.KeyValue = System.Windows.Forms.Keys.Enter OrElse e.KeyValue = System.Windows.Forms.Keys.Return Then
                DrillDown(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, GetActiveGridControl(Me).Item.CurrentCell.ColIndex)
            End If
        End If

    End Sub


    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        ' Only cells right of iStartCol and from row dStartrow down are looked at.
        ' map_Data_Manipulation is read at the clicked row index plus one; when that row or its
        ' column entry is absent the handler stops, and when the stored text is "CR" in any letter
        ' case the cell gets "Cr".
        If e.ColIndex > iStartCol AndAlso e.RowIndex >= dStartrow Then

            If GetActiveGridControl(Me).map_Data_Manipulation.Item(e.RowIndex + 1) Is Nothing OrElse GetActiveGridControl(Me).map_Data_Manipulation.Item(e.RowIndex + 1).Item(e.ColIndex) Is Nothing Then Exit Sub

            If GetActiveGridControl(Me).map_Data_Manipulation.Item(e.RowIndex + 1).Item(e.ColIndex).ToString.ToUpper = "CR" Then

                GetActiveGridControl(Me)(e.RowIndex + dStartrow, e.ColIndex).Text = "Cr"

            End If
        End If
    End Sub


    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
        ' The row tested here is that of the active grid's current cell. Rows above dStartrow + 3
        ' and columns up to iStartCol are ignored; with both at 0, rows 0 to 2 and column 0 never
        ' drill down.
        If GetActiveGridControl(Me).Item.CurrentCell.RowIndex < dStartrow + 3 OrElse colIndex <= iStartCol Then Exit Sub

        ' For a column at or beyond grd's column count, when grd has header rows and
        ' CellContainsName is false for column 1 of the current row, the base parameterless
        ' DrillDown runs with enableDrillDown set only for the length of that call.
        If colIndex >= Me.grd.Cols.Count AndAlso (Me.grd.Rows.HeaderCount > 0 AndAlso Not CellContainsName(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 1)) Then
            enableDrillDown = True
            MyBase.DrillDown()
            enableDrillDown = False

        End If

        ' The drill-down target comes from the Tag of column 0 of the current row, or of column 1
        ' when column 0 has no Tag, and is passed on with the current column. Int32.Parse throws
        ' when the tag's text is not a whole number.
        If GetActiveGridControl(Me).Item.CurrentCell.RowIndex >= dStartrow + 3 Then
            Dim lBSID As Integer
            Dim GLID As Integer
            Dim str As String = GetActiveGridControl(Me).Item.CurrentCell.Text
            Dim lColumn As Integer = GetActiveGridControl(Me).Item.Cols.Current
            If CellContainsName(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 0) Then
                Dim iPositionIndex As Integer

                If Not GetActiveGridControl(Me).Item(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 0).Tag Is Nothing Then
                    iPositionIndex = Int32.Parse(GetActiveGridControl(Me).Item(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 0).Tag)
                Else
                    iPositionIndex = Int32.Parse(GetActiveGridControl(Me).Item(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 1).Tag)
                End If

                MyBase.DrillDown(iPositionIndex, GetActiveGridControl(Me).Item.CurrentCell.ColIndex)

            End If
        End If


    End Sub


    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        If e.ColIndex > iStartCol AndAlso e.RowIndex >= dStartrow Then
        End If
    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
        If eResizing = True OrElse RefreshGrid = True Then Exit Sub
    End Sub

    ' Refreshing the Report here
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' Clear the Report & Fill it Again 

        UpdateReport()

    End Sub

    ''' <summary>
    ''' ShowCustomize_Base runs with DisplayOptions first; GridCustomize is then cleared,
    ''' ShowGridNewVer is called, and RefreshMan is raised only after both.
    ''' </summary>
    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        MyBase.ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)

        GridCustomize = False ' reset it.
        ShowGridNewVer()

        RefreshMan = True


    End Sub

#Region " IWindowID Interface "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        SetParam(New ParamProfitLoss With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' DisplayOptions and the base Options then refer to the same object. CType throws
        ' InvalidCastException for anything that is not a ParamProfitLoss.
        DisplayOptions = CType(Options, ParamProfitLoss)
        MyBase.Options = Options
    End Sub

#End Region

    Private Sub frmPL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Only the ShowDetailed flag changes; nothing here redraws the grid, and the handler
        ' throws if SetParam has not yet set DisplayOptions.
        If e.Control AndAlso e.KeyValue = System.Windows.Forms.Keys.D Then DisplayOptions.ShowDetailed = Not DisplayOptions.ShowDetailed
    End Sub

#Region "Reports interface Methods"

    ''' <summary>
    ''' Lists the expense groups, then the income groups of the period (DisplayPL), each followed by
    ''' its ledgers, and the nett profit (income less expenses) as the total.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        data = ParamProfitLoss.DisplayPL(DisplayOptions)
        ' data.Rows keeps DisplayPL's order (nature, then group ID, then ledger name), so every
        ' expense group comes before every income group, each followed at once by its ledgers
        ' indented four spaces.
        Dim rows As New List(Of KeyValuePair(Of String, Decimal))
        Dim expenses, income As Decimal
        For Each g As Row In data.Rows
            rows.Add(New KeyValuePair(Of String, Decimal)(g.Name, g.Amount))
            For Each l As Row In g.Rows
                rows.Add(New KeyValuePair(Of String, Decimal)("    " & l.Name, l.Amount))
            Next
            ' DisplayPL sets bShowInLeftColumn for expense groups, so each group's amount lands in
            ' exactly one of the two totals. Ledger amounts are already inside their group's
            ' amount and are not added again.
            If g.bShowInLeftColumn Then expenses += g.Amount Else income += g.Amount
        Next
        ' Example: expense groups of 300 and 200 and one income group of 900 give 900 - 500 = 400,
        ' shown as "Nett Profit" 400. An income of 400 instead gives -100, shown as "Nett Loss"
        ' 100. A result of exactly 0 counts as profit.
        cNett = income - expenses
        ' Row 0 carries the headings and entry i goes to row i + 1, so three entries give RowCount
        ' 3 and fill rows 1 to 3; with no data only the headings are written.
        grd.ColCount = 2
        grd.RowCount = rows.Count
        grd.Alpha(0, 1) = "Particulars"
        grd.Alpha(0, 2) = "Amount"
        grd.ColWidth(1) = 220
        For i As Integer = 0 To rows.Count - 1
            grd.Alpha(i + 1, 1) = rows(i).Key
            grd.Float(i + 1, 2) = rows(i).Value
        Next
        ' grdGT gets one total line in its row 0: the absolute value of cNett, with the label
        ' telling profit from loss.
        grdGT.ColCount = 2
        grdGT.RowCount = 1
        grdGT.Alpha(0, 1) = If(cNett >= 0, "Nett Profit", "Nett Loss")
        grdGT.Float(0, 2) = Math.Abs(cNett)
        Text = GetReportTitle()
    End Sub

    Public Function GetDateRange() As String
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean()
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

    Public Function GetReportTitle() As String
        Return "Profit & Loss A/c"
    End Function

    Public Sub ResizeToFit()
    End Sub

    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

#End Region

    Public Overrides Property AllowDrop() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

#Region " Grid Customize "

    Protected Overrides Function GetXML() As String
        Return Nothing
    End Function

#End Region
End Class
#Region "ParamProfitLoss"

''' <summary>
''' Options for the profit and loss report, serialized with it. StartDate and EndDate, the only
''' values DisplayPL reads, come from ReportOptionsBase. Of the ten properties declared here, only
''' ShowDetailed is touched in this file, by the Ctrl+D toggle, and each property just stores and
''' returns its backing field.
''' </summary>
<Serializable()> _
Public Class ParamProfitLoss
    Inherits ReportOptionsBase
    Implements IParamProfitLoss
#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

    Private mIsSilent As Boolean
    Private mAutoRepeat As AutoRepeatStyle
    Private mTotalColumnID As Boolean
    Private mColumnID As String
    Private mAutoColGroup As Integer
    Private mShowPercent As Boolean
    Private mShowVertical As Boolean
    Private mShowGross As Boolean
    Private mShowDetailed As Boolean
    Private mShowTotalColumn As Boolean

    Public Property IsSilent() As Boolean Implements IParamProfitLoss.IsSilent
        Get
            Return mIsSilent
        End Get
        Set(ByVal Value As Boolean)
            mIsSilent = Value
        End Set
    End Property

    Public Property AutoRepeat() As AutoRepeatStyle Implements IParamProfitLoss.AutoRepeat
        Get
            Return mAutoRepeat
        End Get
        Set(ByVal Value As AutoRepeatStyle)
            mAutoRepeat = Value
        End Set
    End Property

    Public Property TotalColumnID() As Boolean Implements IParamProfitLoss.TotalColumnID
        Get
            Return mTotalColumnID
        End Get
        Set(ByVal Value As Boolean)
            mTotalColumnID = Value
        End Set
    End Property

    Public Property ColumnID() As String Implements IParamProfitLoss.ColumnID
        Get
            Return mColumnID
        End Get
        Set(ByVal Value As String)
            mColumnID = Value
        End Set
    End Property

    Public Property AutoColGroup() As Integer Implements IParamProfitLoss.AutoColGroup
        Get
            Return mAutoColGroup
        End Get
        Set(ByVal Value As Integer)
            mAutoColGroup = Value
        End Set
    End Property

    Public Property ShowPercent() As Boolean Implements IParamProfitLoss.ShowPercent
        Get
            Return mShowPercent
        End Get
        Set(ByVal Value As Boolean)
            mShowPercent = Value
        End Set
    End Property

    Public Property ShowVertical() As Boolean Implements IParamProfitLoss.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property

    Public Property ShowGross() As Boolean Implements IParamProfitLoss.ShowGross
        Get
            Return mShowGross
        End Get
        Set(ByVal Value As Boolean)
            mShowGross = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamProfitLoss.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            mShowDetailed = Value
        End Set
    End Property

    Public Property ShowTotalColumn() As Boolean Implements IParamProfitLoss.ShowTotalColumn
        Get
            Return mShowTotalColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowTotalColumn = Value
        End Set
    End Property


    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub

    ''' <summary>
    ''' The profit and loss figures for options: one Row per primary group of an expense (Nature 2,
    ''' left column) or income (Nature 3) nature with the ledgers under it (and its sub-groups) as
    ''' child rows; Amount is the period's debits less credits for an expense, credits less debits
    ''' for an income (vouchers not cancelled, not optional).
    ''' </summary>
    Public Shared Function DisplayPL(ByVal options As ParamProfitLoss) As Collection.BalanceSheet.Data
        Dim data As New Collection.BalanceSheet.Data
        ' The inner joins keep only ledgers with allocations in the period, so a group or ledger
        ' without any does not appear. Group p lies one level up: a ledger's group whose ParentID
        ' is 0 is its own p, any other group reports under its direct parent, and the Nature
        ' filter is tested on p. Both date bounds are inclusive, and each allocation adds its
        ' Amount when DeemedPositive is 1 and subtracts it otherwise.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT p.GroupID, p.Name AS GroupName, p.Nature, l.Name, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) AS Amount " &
            "FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "INNER JOIN [Group] g ON g.GroupID = l.ParentID INNER JOIN [Group] p ON p.GroupID = CASE WHEN g.ParentID = 0 THEN g.GroupID ELSE g.ParentID END " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate >= @p0 AND v.VoucherDate <= @p1 AND p.Nature IN (2, 3) " &
            "GROUP BY p.GroupID, p.Name, p.Nature, l.Name ORDER BY p.Nature, p.GroupID, l.Name", options.StartDate, options.EndDate)
        For Each r As DataRow In dt.Rows
            ' Nature 2 rows keep the SQL sign and Nature 3 rows are negated. Example: an expense
            ' ledger with 500 deemed positive and 200 not gives 300; an income ledger with 100
            ' deemed positive and 700 not gives -600, turned into 600.
            Dim sign As Decimal = If(CInt(r("Nature")) = 2, 1D, -1D)
            ' The group row is found by its ID text among those already added, so a group's first
            ' ledger creates it and its later ledgers reuse it.
            Dim group As Collection.BalanceSheet.Row = data.Rows.Cast(Of Collection.BalanceSheet.Row)().FirstOrDefault(Function(x) x.ID = r("GroupID").ToString())
            If group Is Nothing Then
                ' The child RowCollection is created here so the Add below always has a
                ' collection; bShowInLeftColumn marks expense groups for UpdateReport's split.
                group = New Collection.BalanceSheet.Row With {.ID = r("GroupID").ToString(), .Name = r("GroupName").ToString(), .Nature = If(sign > 0, "Expenses", "Income"), .bShowInLeftColumn = sign > 0, .Expandable = True, .Rows = New Collection.BalanceSheet.RowCollection}
                data.Rows.Add(group)
            End If
            Dim amount As Decimal = sign * CDec(r("Amount"))
            group.Rows.Add(New Collection.BalanceSheet.Row With {.Name = r("Name").ToString(), .Amount = amount})
            ' A group's Amount is the running sum of its ledgers' signed amounts, so it always
            ' equals the total of its child rows.
            group.Amount += amount
        Next
        Return data
    End Function
End Class

#End Region
