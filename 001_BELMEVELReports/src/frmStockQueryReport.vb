' Shows a stock query for one stock item in three grids: the item's figures (balance, rate, value,
' last purchase and sale, selling price, remarks), its quantities per godown, and the other items
' of its group. SetParam stores the ParamStockQuery options and must run before UpdateReport,
' which passes them to StockQueryData. UpdateReport keeps the returned StockQueryRow in data,
' records its name in the options, refills the grids through FillGrid and sets the title. FillGrid
' and FillGridItemofSameGroup build rows of text, and the shared Fill helper writes those rows
' into a grid.
Option Strict On
Option Explicit On 

Imports GridExtensions
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Collection.StockQuery
Imports Utility

<System.Serializable()> _
<BELMEVEL.ColorSchemeAttribute(BELMEVEL.ENUM_COLORSCHEME.BLUE)> _
Partial Public Class frmStockQueryReport
	Inherits BaseReports
	Implements Global.BELMEVEL.IReportForm, Global.BELMEVEL.IWindowID
	Private Enum ECOL
		COL1 = 1
		COL2 = 2
		COL3 = 3
		COL4 = 4
		COL5 = 5
		COL6 = 6
		COL7 = 7
		COL8 = 8
	End Enum

	''' <summary>
	''' Set only by SetParam. FillGridItemofSameGroup reads it even when no item was found, so it
	''' must not be Nothing when UpdateReport runs.
	''' </summary>
	Private DisplayOptions As ParamStockQuery
	Private lTotQtyforItemofSameGroup As Integer
	Private sTotalQtySymbol As String
	Private lCategoryID As Integer
	Private lGroupID As Integer
	Private sDateSQL As String
	Private lCostMethod As Integer
	Private sSymbol As String
	Sub New()
		InitializeComponent()
	End Sub

	Private Sub frmStockQueryReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub

	Private Sub frmStockQueryReport_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub
	''' <summary>The item's query (data): its figures and last purchase and sale, where it lies, the items of its group.</summary>
	Private Sub FillGrid()
		' Each entry is one grid row of {label, text}. Amounts use the "N2" format: two decimals
		' with the current culture's group separators, so 1234.5 becomes "1,234.50" in an English
		' culture.
		Dim lines As New List(Of String())
		If data IsNot Nothing Then
			lines.Add({"Stock Item", data.Name})
			lines.Add({"Part No.", data.PartNo})
			lines.Add({"Group", data.Group})
			lines.Add({"Closing Balance", data.ClosingBalance.ToString("N2")})
			lines.Add({"Rate (Average Cost)", data.Rate.ToString("N2")})
			lines.Add({"Closing Value", data.ClosingValue.ToString("N2")})
			' A missing last purchase or last sale is skipped, so that row is left out instead of
			' being shown blank.
			For Each line As Collection.StockQuery.IPurchasedSold In {data.LastPurchasedOn, data.LastSoldOn}
				If line Is Nothing Then Continue For
				' Is compares references, so the label follows the property the object came from.
				' The text is the voucher date as d-MMM-yyyy, the ledger, and the quantity "@" the
				' rate, separated by two spaces.
				lines.Add({If(line Is data.LastPurchasedOn, "Last Purchased", "Last Sold"), line.VoucherDate.ToString("d-MMM-yyyy") & "  " & line.Ledgername & "  " & line.Quantity.ToString("N2") & " @ " & line.Rate.ToString("N2")})
			Next
			lines.Add({"Last Selling Price", data.SellingRate.ToString("N2")})
			' Reached only when data exists, so the Remarks row appears only for a found item
			' whose options ask for it.
			If DisplayOptions.ShowRemarks Then lines.Add({"Remarks", data.Remarks})
		End If
		' Fill runs even with no rows, so with no item the grid keeps its headings and has zero
		' rows.
		Fill(Grd, {"Particulars", "Details"}, lines)
		Dim places As New List(Of String())
		' The Total row comes from data.GdBtTotal and is not summed here. It is added only when
		' there are godown details.
		If data IsNot Nothing AndAlso data.GodownBatchDetails IsNot Nothing Then
			For Each place As Collection.StockQuery.IGodownBatchRow In data.GodownBatchDetails
				places.Add({place.Godown, place.Quantity.ToString("N2")})
			Next
			places.Add({"Total", data.GdBtTotal.ToString("N2")})
		End If
		Fill(Grdgdwnbtdet, {"Godown", "Quantity"}, places)
		FillGridItemofSameGroup()
	End Sub

	''' <summary>Writes headings and rows (texts) into grid; the first column wide.</summary>
	Private Shared Sub Fill(ByVal grid As GridExtensions.MyGridControl, ByVal headings As String(), ByVal rows As List(Of String()))
		' The grid's column and row counts match the input exactly. Row 0 holds the headings and
		' columns are 1-based. Column 1 is 200 wide. The other columns are 380 wide when there are
		' only two columns, so the one detail column is wide, and 110 otherwise. For four headings
		' the widths are 200, 110, 110, 110.
		grid.ColCount = headings.Length
		grid.RowCount = rows.Count
		grid.ColWidths(1) = 200
		For c As Integer = 2 To headings.Length
			grid.ColWidths(c) = If(headings.Length = 2, 380, 110)
		Next
		For c As Integer = 0 To headings.Length - 1
			grid(0, c + 1).Text = headings(c)
		Next
		For r As Integer = 0 To rows.Count - 1
			For c As Integer = 0 To rows(r).Length - 1
				' Data rows start at grid row 1, under the headings in row 0.
				grid(r + 1, c + 1).Text = rows(r)(c)
			Next
		Next
	End Sub
	Private Sub FillGridGodownBatchDet()
	End Sub
	''' <summary>The other items of the group, when the options ask for them.</summary>
	Private Sub FillGridItemofSameGroup()
		Dim rows As New List(Of String())
		If data IsNot Nothing AndAlso data.CategoryDetails IsNot Nothing Then
			For Each item As Collection.StockQuery.ICategoryRow In data.CategoryDetails
				rows.Add({item.ItemName, item.Quantity.ToString("N2"), item.Cost.ToString("N2"), item.SalePrice.ToString("N2")})
			Next
		End If
		Fill(GrdItemOfSameGroup, {"Stock Items of Same Group", "Closing Stock", "Cost", "Selling Price"}, rows)
		' The grid is filled whether or not it is shown. Its visibility follows the option only
		' when this runs, so changing the option takes effect on the next UpdateReport.
		GrdItemOfSameGroup.Visible = DisplayOptions.IsRelatedItemsOfSameGroup
	End Sub

	Private Sub Customize()
	End Sub

	Private Sub PutColorline()
	End Sub
	Private Sub GetDataInGrd()
	End Sub
	Private Sub SetStandardSPandCP(ByVal row As StockQueryRow)
	End Sub
	Private Sub ClearDataInCols()
	End Sub
	Private Function IReportForm_GetDefaultExportFileName() As String
	End Function

	Private Function IReportForm_GetReportTitle() As String Implements Global.BELMEVEL.IReportForm.GetReportTitle
		Return GetReportTitle()
	End Function

	''' <summary>
	''' fileName is ignored. The report starts from fresh options with StockItemID 0.
	''' </summary>
	Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements Global.BELMEVEL.IReportForm.SetParam
		SetParam(New ParamStockQuery)
	End Sub

	''' <summary>
	''' CType throws InvalidCastException unless Options is a ParamStockQuery. The form and the base
	''' class then hold the same object.
	''' </summary>
	Public Overloads Sub SetParam(ByVal Options As Object) Implements Global.BELMEVEL.IReportForm.SetParam
		DisplayOptions = CType(Options, ParamStockQuery)
		MyBase.Options = Options
	End Sub

	Public Function GetWindowID() As String Implements Global.BELMEVEL.IWindowID.GetWindowID
	End Function

	Public Sub RefreshReport(ByVal sender As Object) Implements Global.BELMEVEL.IReport.RefreshReport
		UpdateReport()
	End Sub
	''' <summary>
	''' Builds the customize dialog for the requested tab and redraws the report only if the user
	''' confirms with OK, so cancelling leaves the grids as they were. F12 opens the report's options
	''' dialog (DlgCRStockQuery: the stock item), as for every report (BaseReports.ShowCustomize).
	''' </summary>
	Private Sub ShowCustomize(ByVal eTab As Global.BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing)
		' Using disposes the dialog when it closes, whether the user chose OK or not.
		Using fDlg As New frmCustomizeSmartReports

		Me.AddCustomColumns(eTab, fDlg)

		fDlg.SetFlags(smaccumulateBalanceRows Or smaccumulateBalanceCols)
		' A nonzero user tab index takes precedence over eTab for the tab to open.
		If iUserTabIndex <> 0 Then
			fDlg.TabControlName = iUserTabIndex
		Else
			fDlg.TabControlName = eTab
		End If
		If fDlg.ShowDialog() = DialogResult.OK Then
			Me.UpdateReport()
		End If
		End Using
	End Sub

	''' <summary>Offers the main grid's columns in the customize dialog, the hidden ones unchecked.</summary>
	Private Sub AddCustomColumns(ByVal eTab As Global.BELMEVEL.eTabIndex, ByVal dlg As frmCustomizeSmartReports)
		' Takes each heading from row 0 of the main grid, checked when its column is not hidden.
		For c As Integer = 1 To Grd.ColCount
			dlg.AddColumn(Convert.ToString(Grd(0, c).Text), Not Grd.Cols.IsHidden(c))
		Next
	End Sub

	Private Sub frmStockQueryReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
	End Sub

	Private Sub GrdItemOfSameGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdItemOfSameGroup.KeyDown
	End Sub

	Public Sub ResizeToFit() Implements Global.BELMEVEL.IReportForm.ResizeToFit
	End Sub
	''' <summary>The item's query as the options ask (the dialog's item; the first by name at the start).</summary>
	Public Sub UpdateReport() Implements Global.BELMEVEL.IReportForm.UpdateReport
		' GetData's result is cast to StockQueryRow. When no item is found, data stays Nothing and
		' the grids are emptied.
		data = CType(New StockQueryData With {.Options = DisplayOptions}.GetData(), StockQueryRow)
		' Writes the name back so the options record the item actually queried.
		If data IsNot Nothing Then DisplayOptions.cboStockItem = data.Name
		FillGrid()
		Text = GetReportTitle()
	End Sub

	''' <summary>The item queried.</summary>
	Private data As StockQueryRow

	Public Function GetReportTitle() As String
		' Gives, for example, "Stock Query: Bolt" for an item named Bolt, or just "Stock Query"
		' when there is no item.
		Return "Stock Query" & If(data Is Nothing, "", ": " & data.Name)
	End Function

	Public Function GetDateRange() As String Implements Global.BELMEVEL.IReport.GetDateRange
	End Function

	Public Function GetGridMergeOrder() As Boolean() Implements Global.BELMEVEL.IReport.GetGridMergeOrder

	End Function

	Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements Global.BELMEVEL.IReport.GetGrids
		' The grids are listed in screen order: item figures, godown quantities, then items of the
		' same group.
		Return New Syncfusion.Windows.Forms.Grid.GridControl() {Grd, Grdgdwnbtdet, GrdItemOfSameGroup}
	End Function

	Protected Overrides Function GetXML() As String

	End Function
End Class
