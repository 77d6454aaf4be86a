' Builds a stock summary: one grid row per stock item with the opening, inward, outward and
' closing figures the options tick, and a one-row grand-total grid holding the value totals.
' SetParam stores the ParamStockSummary options. UpdateReport fetches data from StockSummaryData,
' has PrepareGridHeader derive the column list mColumns from the options, fills rows through
' FillRows, which also sums the four value totals, and writes those totals into grdGT. mColumns
' maps each grid column to a data field, so PrepareGridHeader must run before FillRows and before
' the totals loop.
Option Strict Off
Option Explicit On 

Imports GridExtensions
Imports BELMEVEL.Reports.Collection.StockSummary
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.BaseReports
Imports Utility

<Serializable()> _
<BELMEVEL.ColorSchemeAttribute(BELMEVEL.ENUM_COLORSCHEME.BLUE)> _
Partial Public Class frmStockSummaryNew
	Inherits BaseReports
	Implements Global.BELMEVEL.IReportForm, Global.BELMEVEL.IWindowID

#Region "Declarations"
	Private DisplayOptions As ParamStockSummary

	Private iStartCol As Integer
	''' <summary>
	''' Column 1 holds the item names. Figure column i, counted from 0 in mColumns, sits at grid
	''' column lStartCol + 1 + i.
	''' </summary>
	Private Const lStartCol As Integer = 1
	''' <summary>
	''' Row 0 holds the headings, so the first item goes in row 1.
	''' </summary>
	Private Const lStartRow As Integer = 1

	' Important variable to jump to a row in grid
	Private iDataRow As Integer

	' All the total
	Private OpQuantityTotal, OpValueTotal, OuQuantityTotal, OuValueTotal, InQuantityTotal As Decimal
	''' <summary>
	''' FillRows zeroes and sums OpValueTotal, InValueTotal, OuValueTotal and ClValueTotal, and
	''' UpdateReport writes them into grdGT.
	''' </summary>
	Private     InValueTotal, ClQuantityTotal, ClValueTotal As Decimal

	Private consumptionTotal, transferTotal As Decimal  'Total for outward values
	Private consumptionQtyTotal, transferQtyTotal As Decimal    'Total for outward quantity

	'Following variable is used to check whether to show all qty in one symbol or multiple symbol
	Private bSameSymbol As Boolean
	Private sSameSymbol As String

	Private iDecimalPlaces As Integer
	Private flag As Boolean


#End Region

	<Serializable()> _
	Private Structure Godown_Batch
		Public GodownID As Int32
		Public BatchName As String

		Public Sub New(ByVal godownIDValue As Int32, ByVal batchNameValue As String)
		End Sub
	End Structure

#Region " Windows Form Designer generated code "

	Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

#End Region


	Public Function GetWindowID() As String Implements Global.BELMEVEL.IWindowID.GetWindowID
		Return WID.Reports.FinalAccounts.StockSummary
	End Function

	Public Sub RefreshReport(ByVal sender As Object) Implements Global.BELMEVEL.IReport.RefreshReport
		UpdateReport()
	End Sub

	''' <summary>Opens the options dialog (DlgCRStockSummary) over the options; OK rebuilds the report.</summary>
	Public Sub ShowCustomize(ByVal eTab As Global.BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements Global.BELMEVEL.ICustomizable.ShowCustomize
		' Passes DisplayOptions to the base class's customize handling.
		ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
	End Sub

	Public Function GetDateRange() As String Implements Global.BELMEVEL.IReport.GetDateRange
		' Both dates use the dd-MMM-yyyy format, joined by " to ".
		Return DisplayOptions.StartDate.ToString("dd-MMM-yyyy") & " to " & DisplayOptions.EndDate.ToString("dd-MMM-yyyy")
	End Function
	Public Function GetGridMergeOrder() As Boolean() Implements Global.BELMEVEL.IReport.GetGridMergeOrder
		' One merge flag per grid, in the same order as GetGrids: False for grd, True for grdGT.
		Return New Boolean() {False, True}
	End Function

	Public Function GetGrids() As GridControl() Implements Global.BELMEVEL.IReport.GetGrids
		Return New GridControl() {grd, grdGT}
	End Function

	Public Function GetReportTitle() As String Implements Global.BELMEVEL.IReport.GetReportTitle
		Return "Stock Summary"
	End Function

	Public Sub ResizeToFit() Implements Global.BELMEVEL.IReportForm.ResizeToFit
	End Sub

	Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements Global.BELMEVEL.IReportForm.SetParam
		' The default options cover 1 January of the current year up to today and show all items.
		' fileName goes to the options constructor.
		SetParam(New ParamStockSummary(fileName) With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .ShowAllItems = True})
	End Sub

	Public Overloads Sub SetParam(ByVal Options As Object) Implements Global.BELMEVEL.IReportForm.SetParam
		' CType throws InvalidCastException unless Options is a ParamStockSummary.
		DisplayOptions = CType(Options, ParamStockSummary)
		MyBase.Options = Options
	End Sub

	''' <summary>
	''' Lists each stock item with the columns the options show (opening, inwards, outwards,
	''' closing; quantity, rate, value), from StockSummaryData, and the value totals below.
	''' </summary>
	Public Sub UpdateReport() Implements Global.BELMEVEL.IReportForm.UpdateReport
		Dim data As Data = CType(New StockSummaryData With {.Options = DisplayOptions}.GetData(), Data)
		' Rebuilds the headings first so that mColumns matches the current options before any row
		' is written.
		PrepareGridHeader()
		grd.RowCount = 0
		' Level 0 means the top-level rows get no indent.
		FillRows(CType(data.Rows, RowCollection), 0)
		' grdGT copies grd's column count so that each total sits under its own column.
		grdGT.ColCount = grd.ColCount
		grdGT.RowCount = 1
		grdGT.Alpha(0, lStartCol) = "Grand Total"
		' The keys match the part names stored in mColumns(c)(0).
		Dim totals As New Dictionary(Of String, Decimal) From {{"Opening", OpValueTotal}, {"Inward", InValueTotal}, {"Outward", OuValueTotal}, {"Closing", ClValueTotal}}
		For c As Integer = 0 To mColumns.Count - 1
			' Only Value columns get a total; Quantity and Rate cells stay empty. With the columns
			' Opening Quantity and Opening Value, c = 1 is the Value column, so its total goes to
			' column 1 + 1 + 1 = 3.
			If mColumns(c)(2) = "Value" Then grdGT.Float(0, lStartCol + 1 + c) = totals(mColumns(c)(0))
		Next
		Text = GetReportTitle()
	End Sub

	''' <summary>Each figure column, in order: the row's column (Opening, Inward, Outward, Closing), its heading and the figure (Quantity, Rate, Value).</summary>
	Private ReadOnly mColumns As New List(Of String())

	Private Sub Customize()

	End Sub

	Private Sub SetGridStyle(Optional ByVal bSameSymbol As Boolean = False)

	End Sub

	''' <summary>The columns the options show: for each of opening, inwards, outwards and closing that is ticked, its quantity, rate and value as ticked.</summary>
	Private Sub PrepareGridHeader()
		' Cleared first so that a second UpdateReport does not append to the previous list of
		' columns.
		mColumns.Clear()
		Dim parts As New Dictionary(Of String, ReportSetting) From {{"Opening", DisplayOptions.DetOpeningStock}, {"Inward", DisplayOptions.DetGoodInwards}, {"Outward", DisplayOptions.DetGoodOutwards}, {"Closing", DisplayOptions.DetClosingStock}}
		Dim figures As New Dictionary(Of String, ReportSetting) From {{"Quantity", DisplayOptions.DetQty}, {"Rate", DisplayOptions.DetRates}, {"Value", DisplayOptions.DetValue}}
		' A setting counts as ticked when its Value is nonzero. The nested loops group the columns
		' by part, then by figure.
		For Each part As KeyValuePair(Of String, ReportSetting) In parts.Where(Function(x) x.Value.Value <> 0)
			For Each figure As KeyValuePair(Of String, ReportSetting) In figures.Where(Function(x) x.Value.Value <> 0)
				' Stores {part, heading, figure}, for example {"Inward", "Inward Rate", "Rate"}.
				' FillRows and UpdateReport use the first and third entries.
				mColumns.Add(New String() {part.Key, part.Key & " " & figure.Key, figure.Key})
			Next
		Next
		' One name column plus one column per entry, so four figure columns give a ColCount of 5.
		grd.ColCount = lStartCol + mColumns.Count
		grd.Alpha(0, lStartCol) = "Particulars"
		grd.ColWidth(lStartCol) = 200
		For i As Integer = 0 To mColumns.Count - 1
			grd.Alpha(0, lStartCol + 1 + i) = mColumns(i)(1)
			grd.ColWidth(lStartCol + 1 + i) = 110
		Next
	End Sub

	Private Sub PutHeader(ByVal sInOut As String, ByVal lRow As Integer, ByRef lCol As Integer, Optional ByVal bShowConsumption As Boolean = False)

	End Sub

	Private Sub PutBorders()

	End Sub

#Region " Fill Data into Grid "
	Private Sub FillColumn(ByRef rowIndex As Int32, ByRef col As Int32, ByRef column As Global.BELMEVEL.Reports.Collection.StockSummary.Column, ByVal row As Global.BELMEVEL.Reports.Collection.StockSummary.Row, ByVal FormatStyle As GridExtensions.Formatting, Optional ByVal bShowConsumption As Boolean = False)

	End Sub
	Private Sub FillRows(ByRef rows As Global.BELMEVEL.Reports.Collection.StockSummary.RowCollection, ByRef level As Int32, Optional ByVal startRow As Int32 = -1)
		' Zeroed on each fill so that repeated updates do not add onto earlier totals.
		OpValueTotal = 0 : InValueTotal = 0 : OuValueTotal = 0 : ClValueTotal = 0
		grd.RowCount = rows.Count
		For i As Integer = 0 To rows.Count - 1
			Dim row As Row = CType(rows(i), Row)
			' Indents the name by two spaces per level, so level 1 gets two spaces.
			grd.Alpha(lStartRow + i, lStartCol) = Space(level * 2) & row.Name
			For c As Integer = 0 To mColumns.Count - 1
				' Picks the row's Opening, Inward, Outward or Closing figures by the part name.
				Dim column As Column = row.Cols.GetItem(mColumns(c)(0))
				' Shows Quantity, Rate or Value according to the figure name. Any other name falls
				' through to Value.
				grd.Float(lStartRow + i, lStartCol + 1 + c) = If(mColumns(c)(2) = "Quantity", column.Quantity, If(mColumns(c)(2) = "Rate", column.Rate, column.Value))
			Next
			' Every row's values are summed whether or not a Value column is shown. The totals
			' appear only under Value columns.
			OpValueTotal += row.Opening.Value
			InValueTotal += row.Inward.Value
			OuValueTotal += row.Outward.Value
			ClValueTotal += row.Closing.Value
		Next
	End Sub
#End Region

	Private Sub frmStockSummaryNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub

	Private Sub frmStockSummaryNew_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub


	Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

	End Sub

	Private Sub frmStockSummaryNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
	End Sub

	Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

	End Sub

	Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

	End Sub


	Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Int32)

	End Sub


	Private Function GetFormattedQty(ByVal symbol As String, ByVal decimalPlaces As Int32, ByVal value As Decimal) As String

	End Function

	Private Function GetFormattedQty(ByVal row As Global.BELMEVEL.Reports.Collection.StockSummary.Row, ByVal value As Decimal) As String

	End Function
	Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

    Private Function GetGroupName() As String

    End Function

	Private Function GetGodownName() As String

	End Function

End Class
