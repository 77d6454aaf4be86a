' Shows inward and outward quantity, rate and value for each stock group or stock category in a
' main grid, with a second grid for the grand totals. SetParam must run first, because it fills
' DisplayOptions, which the header, title, window ID and customize dialog all read. UpdateReport
' takes a MainRow from StockGroupCategoryAnalysisData and lays out the columns. It then writes one
' row per group or category, with its items when detailed, through a ByRef row counter. Last, it
' mirrors the column layout into the totals grid.
Imports BELMEVEL.Reports.Collection.StockAnalysis
Imports GridExtensions.MyGrid
Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' The window-ID, report and customize contracts are all implemented here. ShowCustomize is bound
''' to ICustomizable, and the other report calls go through IReportForm.
''' </summary>
<Serializable(), BELMEVEL.ColorSchemeAttribute(ENUM_COLORSCHEME.OFFICE2007BLUE)> Public Class frmCategoryAnalysis
    Inherits BaseReports
    Implements BELMEVEL.IWindowID
    Implements BELMEVEL.IReportForm
    Implements BELMEVEL.ICustomizable

    ''' <summary>
    ''' Nothing until one of the SetParam overloads runs. PrepareGridHeader, GetReportTitle,
    ''' GetWindowID and ShowCustomize all dereference it.
    ''' </summary>
    Public DisplayOptions As ParamCategoryAnalysis

#Region " Init "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region " Properties "
    ''' <summary>
    ''' The next grid row to write. UpdateReport resets it to 1 and FillData advances it by
    ''' reference, so after a fill it points one past the last data row.
    ''' </summary>
    Dim lStartRow As Integer
    Dim ColCount As Integer
    ''' <summary>
    ''' The column that holds the particulars. Columns 1 to 3 stay in the grid at zero width, and
    ''' the six figure columns follow from lStartCol + 1.
    ''' </summary>
    Const lStartCol As Integer = 4
    '5/4/07 : Change in col index. (Name and Alias appended. Before that 2 Masters : Stock Group and Stock Category.
    'Now in 2007, 3 Masters (Stock Group, Category & Response name & alias)

    Private InwardQty As Integer
    ''' <summary>
    ''' InwardQty and these five fields hold grid column numbers assigned in PrepareGridHeader.
    ''' PutRow and FillGrandTotal write by them, so they are all 0 until the header has been
    ''' prepared.
    ''' </summary>
    Private InwardRate As Integer
    Private InwardValue As Integer
    Private OutwardQty As Integer
    Private OutwardRate As Integer
    Private OutwardValue As Integer
#End Region

#Region " Group Name "

    Private Function GetGroupName() As String
    End Function

#End Region

#Region " Reset "

    Private Sub ResetValues()
    End Sub

#End Region

#Region " Header "

    ''' <summary>The columns: particulars, then inwards and outwards (quantity, rate, value) as the options show them.</summary>
    Private Sub PrepareGridHeader()
        ' A first column count, which is raised again below once the last figure column is known.
        ColCount = lStartCol + 5
        grd.ColCount = ColCount
        ' Columns 1 to 3 are kept but collapsed to zero width.
        For c As Integer = 1 To lStartCol - 1
            grd.ColWidths(c) = 0
        Next
        ' The heading follows the analysis choice: category when AnalysisBy is StockCategory,
        ' group for any other value.
        grd(0, lStartCol).Text = If(DisplayOptions.AnalysisBy = eAnalysisBy.StockCategory, "Stock Category", "Stock Group")
        grd.ColWidths(lStartCol) = 220
        ' With lStartCol at 4, inwards take columns 5, 6 and 7 and outwards take 8, 9 and 10. This
        ' is the same order as the heads array and the figures arrays passed to PutRow.
        InwardQty = lStartCol + 1 : InwardRate = lStartCol + 2 : InwardValue = lStartCol + 3
        OutwardQty = lStartCol + 4 : OutwardRate = lStartCol + 5 : OutwardValue = lStartCol + 6
        ' Ten columns, so the last figure column is included.
        grd.ColCount = OutwardValue
        Dim heads As String() = {"Inwards Qty", "Inwards Rate", "Inwards Value", "Outwards Qty", "Outwards Rate", "Outwards Value"}
        For i As Integer = 0 To 5
            Dim c As Integer = InwardQty + i
            grd(0, c).Text = heads(i)
            grd.ColWidths(c) = 100
            ' A column shows only if its side (inwards for i below 3, outwards otherwise) and its
            ' kind (i Mod 3 picks quantity, rate or value) are both on. Example: i = 4 is Outwards
            ' Rate, which is visible only when ShowOutwards and ShowRates are both True.
            grd.Cols.Hidden(c) = Not (If(i < 3, DisplayOptions.ShowInwards, DisplayOptions.ShowOutwards) AndAlso {DisplayOptions.ShowQuantities, DisplayOptions.ShowRates, DisplayOptions.ShowValues}(i Mod 3))
        Next
    End Sub

    Private Sub PutHeader(ByRef lRow As Integer)
    End Sub

#End Region

#Region " Data "

    ''' <summary>
    ''' Datarow and Level are ByRef, so the caller sees the advanced row and level afterwards.
    ''' </summary>
    ''' <summary>Each group (or category) of ParentRow from row Datarow on, with its items when detailed.</summary>
    Private Sub FillData(ByVal ParentRow As MainRow, ByRef Datarow As Integer, ByRef Level As Integer)
        ' Each row is written at Level. When ShowDetailed is set, its stock items follow directly
        ' beneath at Level + 1. Datarow moves forward one per written row through PutRow, while
        ' Level is passed on unchanged.
        For Each row As StockAnalysisRow In ParentRow.StockAnalysisRows
            FillCategoryDetail(row, Datarow, Level)
            If DisplayOptions.ShowDetailed Then FillItemDetails(row.StockItemRows, Datarow, Level + 1)
        Next
    End Sub

    ''' <summary>One row: its name indented by level and its figures.</summary>
    Private Sub PutRow(ByRef Datarow As Integer, ByVal Level As Integer, ByVal name As String, ByVal figures As Decimal())
        ' Raising RowCount to Datarow makes the target row exist before it is written. Rows are
        ' written in order, so the grid grows by one each call.
        grd.RowCount = Datarow
        ' Three spaces per level, so an item at level 1 starts with three spaces under its group.
        grd(Datarow, lStartCol).Text = Space(Level * 3) & name
        For i As Integer = 0 To 5
            ' Zero figures stay blank instead of showing 0.00, and the others get two decimals
            ' with group separators. figures must hold six entries in header order.
            If figures(i) <> 0 Then grd(Datarow, InwardQty + i).Text = figures(i).ToString("N2")
        Next
        ' Advancing here carries the next row number back to every caller.
        Datarow += 1
    End Sub

    Private Sub FillCategoryDetail(ByVal Row As StockAnalysisRow, ByRef Datarow As Integer, ByVal Level As Integer)
        ' The figures go in the column order set by PrepareGridHeader: inward quantity, rate and
        ' value, then the same three for outwards.
        PutRow(Datarow, Level, Row.Particulars, {Row.InQty, Row.InRate, Row.InValue, Row.OutQty, Row.OutRate, Row.OutValue})
    End Sub

    Private Sub FillItemDetails(ByVal Row As StockItemRowArrayList, ByRef Datarow As Integer, ByVal Level As Integer, Optional ByVal Bool As Boolean = True)
        For Each item As StockItemRow In Row
            ' One row per item, all at the same level. An empty list writes nothing and leaves
            ' Datarow unchanged.
            PutRow(Datarow, Level, item.Particulars, {item.InQty, item.InRate, item.InValue, item.OutQty, item.OutRate, item.OutValue})
        Next
    End Sub

    Private Sub FillBatchDetails(ByVal GodownRows As GodownRowArrayList, ByRef DataRow As Integer, ByRef Level As Integer)
    End Sub

    ''' <summary>The totals in the grand-total grid, under the report's columns.</summary>
    Private Sub FillGrandTotal(ByVal ParentRow As MainRow)
        ' Copying the count, widths and hidden flags from grd keeps each total under its own
        ' column, so this must run after PrepareGridHeader.
        grdGT.ColCount = grd.ColCount
        ' With RowCount at 0 only header row 0 remains, and that row carries the totals.
        grdGT.RowCount = 0
        For c As Integer = 1 To grd.ColCount
            grdGT.ColWidths(c) = grd.ColWidths(c)
            grdGT.Cols.Hidden(c) = grd.Cols.Hidden(c)
        Next
        grdGT(0, lStartCol).Text = "Grand Total"
        ' Only quantity and value totals are written, so the rate columns of the totals grid stay
        ' empty.
        grdGT(0, InwardQty).Text = ParentRow.InQtyTotal.ToString("N2")
        grdGT(0, InwardValue).Text = ParentRow.InValueTotal.ToString("N2")
        grdGT(0, OutwardQty).Text = ParentRow.OutQtyTotal.ToString("N2")
        grdGT(0, OutwardValue).Text = ParentRow.OutValueTotal.ToString("N2")
    End Sub

    Private Sub ExpandGroup(ByRef nRow As Integer)
    End Sub

    Private Sub PutBorders()
    End Sub

#End Region

#Region " Resize "

    Private Sub frmCategoryAnalysis_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub

#End Region

#Region " Events "

    Private Sub frmCategoryAnalysis_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

#End Region

#Region " Grid Right click "

    Public Sub GridRightClickEvent(ByVal rowindex As Integer)
    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

#End Region

#Region " Functions "

#End Region

#Region " ICustomizable "

    Public Sub RefreshReport(ByVal sender As Object)
    End Sub

    Private Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ' The base customize dialog works on this form's DisplayOptions.
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

#End Region

#Region " IWindowID "

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' The ID joins a fixed prefix with the option set's ID, so two windows of this report get
        ' different IDs only when their OptionID differs.
        Return "RA_Stock_Cat:" & DisplayOptions.OptionID
    End Function

#End Region

#Region " Drilldown "
    Private Sub frmCategoryAnalysis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub drilldown(ByVal rowindex As Integer, ByVal colindex As Integer)
    End Sub

#End Region

#Region " Keyboard Event "
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown, grdGT.KeyDown
    End Sub

#End Region

#Region " Cell Double Click Event "
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick, grdGT.CellDoubleClick
    End Sub
#End Region

#Region " IReportForm "
    ''' <summary>The groups (or categories) with their inwards and outwards over the period (StockGroupCategoryAnalysisData), the grand total below.</summary>
    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
        Dim data As MainRow
        ' The data source is disposed as soon as GetData returns. The MainRow it produced is kept
        ' and used afterwards.
        Using source As New StockGroupCategoryAnalysisData With {.Options = DisplayOptions}
            data = CType(source.GetData(), MainRow)
        End Using
        ' The header comes first because it sets the column numbers that PutRow and FillGrandTotal
        ' rely on.
        PrepareGridHeader()
        ' Clearing the rows drops the previous run's data before refilling.
        grd.RowCount = 0
        lStartRow = 1
        ' Row 1 is the first row under the header, and top-level rows start at level 0.
        FillData(data, lStartRow, 0)
        FillGrandTotal(data)
        ' The title comes from AnalysisBy and replaces the ReportName that SetParam put there.
        Me.Text = GetReportTitle()
    End Sub

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam
        ' With no options yet, a default set is built that shows every column and the item detail.
        ' It goes through the Object overload, so MyBase.Options and the form text are set as
        ' well.
        If DisplayOptions Is Nothing Then SetParam(New ParamCategoryAnalysis With {.ReportName = "Stock Group Analysis", .ShowInwards = True, .ShowOutwards = True, .ShowQuantities = True, .ShowRates = True, .ShowValues = True, .ShowDetailed = True})
        ' Runs for both new and existing options.
        DisplayOptions.SetValue_Filename(fileName)
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        'set local
        DisplayOptions = CType(Options, ParamCategoryAnalysis)
        ' The base class is given the same options object.
        MyBase.Options = Options
        'set form 
        Me.Text = DisplayOptions.ReportName
    End Sub

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit

    End Sub

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
        Return If(DisplayOptions.AnalysisBy = eAnalysisBy.StockCategory, "Stock Category Analysis", "Stock Group Analysis")
    End Function

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        ' Main grid first, grand-total grid second.
        Dim Grids(1) As Syncfusion.Windows.Forms.Grid.GridControl
        Grids(0) = grd
        Grids(1) = grdGT
        Return Grids
    End Function

#End Region

End Class
