' Shows a voucher extract in two grids: a main grid of indented rows with debit and credit
' amounts, and a one-row grand-total grid. SetParam stores a ParamVoucherExtract as DisplayOptions
' and as the base Options. UpdateReport, also reached through RefreshReport, uses those options to
' fetch data from VoucherExtractData, then rebuilds the columns, fills the rows recursively,
' writes the totals and sets the window title. SetParam must run first, because FillRows reads
' DisplayOptions.ShowDetailed for every row.
#Region " Imports "

Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System.Collections
Imports System.Windows.Forms

Imports BELMEVEL
Imports Extension

#End Region

<Serializable(), _
 ColorScheme(ENUM_COLORSCHEME.DAYBOOK_COLORSCHEME)> _
Public Class frmVoucherExtract
	Inherits BaseReports
	Implements IReportForm, IWindowID

	Public DisplayOptions As ParamVoucherExtract
	Dim rsParent As ADODB.Recordset
	Dim rsLedger As ADODB.Recordset
	Dim rsRegExtract As ADODB.Recordset
	Dim rsExtractDetail As ADODB.Recordset
	''' <summary>
	''' Grid column numbers: MakeColumn hides columns 1 to ID (3), so each row's key stays out of
	''' sight, while debits go in In_Qty (5) and credits in In_Rate (6), matching the headers
	''' MakeColumn sets.
	''' </summary>
	Private Enum ECOL As Integer
		ID = 3
		PARTICULARS = 4
		In_Qty = 5
		In_Rate = 6
	End Enum
	Dim iArLevel() As Integer
	Dim dic_1st_Index As Hashtable
	Dim dic_2nd_Index As Hashtable
	Dim bIsFirstShow As Boolean
	Dim sVchTypeID As String
	Dim iStartCol As Int32
	Dim dStartrow As Int32
	Dim iFirstIndexCol As Int32
	Dim iSecondIndexCol As Int32
	Private iLevel, iExpandLevel As Integer
	Dim cDrTotal, cCrTotal As Decimal

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub frmVoucherExtract_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub

	Private Sub frmVoucherExtract_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub

	Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
	End Sub

	''' <summary>
	''' Clears every data row and sets the column count to In_Rate (6); it must run before FillRows,
	''' which appends after the current RowCount.
	''' </summary>
	Private Sub MakeColumn()
		grd.RowCount = 0
		grd.ColCount = ECOL.In_Rate
		grd(0, ECOL.PARTICULARS).Text = "Particulars"
		grd(0, ECOL.In_Qty).Text = "Debit"
		grd(0, ECOL.In_Rate).Text = "Credit"
		grd.ColWidth(ECOL.PARTICULARS) = 240
		For c As Integer = 1 To ECOL.ID
			grd.Cols(c).Hidden = True
		Next
	End Sub

	Private Sub PutColorLine(ByRef dcolorrow As Int32)
	End Sub

	Private Sub SetTitle()
	End Sub

	''' <summary>
	''' Gives the totals grid the same column count as grd, so its Debit and Credit figures line up
	''' with columns 5 and 6 above.
	''' </summary>
	Private Sub PutGrandTotalxml(ByVal data As BELMEVEL.Reports.Collection.VoucherExtact.Data)
		grdGT.ColCount = ECOL.In_Rate
		grdGT.RowCount = 1
		grdGT(0, ECOL.PARTICULARS).Text = "Grand Total"
		grdGT.Float(0, ECOL.In_Qty) = data.DrTotal
		grdGT.Float(0, ECOL.In_Rate) = data.CrTotal
	End Sub

	Private Sub FillColumn(ByRef rowIndex As Int32, ByRef col As Int32, ByVal row As BELMEVEL.Reports.Collection.VoucherExtact.Row, Optional ByVal bShowConsumption As Boolean = False)
	End Sub

	''' <summary>
	''' Puts rows from the grid's end on: their names (indented by level), debits and credits, and (ShowDetailed) the rows under each.
	''' </summary>
	Private Sub FillRows(ByRef rows As BELMEVEL.Reports.Collection.VoucherExtact.RowCollection, ByRef level As Int32, Optional ByVal startRow As Int32 = -1)
		For Each row As BELMEVEL.Reports.Collection.VoucherExtact.Row In rows
			grd.RowCount += 1
			grd(grd.RowCount, ECOL.ID).Text = row.ID
			' The indent is four spaces per level: a level-2 row named Cash is written as eight
			' spaces followed by Cash.
			grd(grd.RowCount, ECOL.PARTICULARS).Text = Space(level * 4) & row.Name
			' Zero amounts leave the cell empty rather than showing 0, so a row with only a credit
			' has a blank Debit cell.
			If row.DrAmount <> 0 Then grd.Float(grd.RowCount, ECOL.In_Qty) = row.DrAmount
			If row.CrAmount <> 0 Then grd.Float(grd.RowCount, ECOL.In_Rate) = row.CrAmount
			' The recursion is depth-first: a row's children come right after it and before its
			' next sibling, one level deeper each step; with ShowDetailed False, only top-level
			' rows appear.
			If DisplayOptions.ShowDetailed AndAlso row.Rows IsNot Nothing Then FillRows(row.Rows, level + 1)
		Next
	End Sub

	Private Sub Customize()
	End Sub

#Region " UpdatePeriodMenu implementation "
	Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
		UpdateReport()
	End Sub
#End Region

#Region " ICustomizable Implementation "
	Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
		MyBase.ShowTabbedCustomize(Me, eTab, iUserTabIndex)  ' Call to form
	End Sub


#End Region

#Region " IWindowID Implementation "

	Public Function GetWindowID() As String Implements IWindowID.GetWindowID
		Return WID.Reports.AccountBooks.VoucherExtract
	End Function

	Public Sub _Preview()
	End Sub

#End Region


	Public Sub _ShowExportDialog()
	End Sub

	Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
		' Default options: 1 January of the current year through today, with detail shown.
		SetParam(New ParamVoucherExtract With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .ShowDetailed = True})
	End Sub

	Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
		' CType throws InvalidCastException for any other type before either field is set, while
		' Nothing passes through and leaves DisplayOptions Nothing.
		DisplayOptions = CType(Options, ParamVoucherExtract)
		MyBase.Options = Options
	End Sub

	Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
	End Sub

	''' <summary>
	''' The extract (VoucherExtractData): the groups (their ledgers under them when ShowDetailed) with their debits and credits, and the totals.
	''' </summary>
	Public Sub UpdateReport() Implements IReportForm.UpdateReport
		' The data is fetched before MakeColumn clears the grid, so if GetData throws, the
		' previous report stays on screen.
		Dim data As BELMEVEL.Reports.Collection.VoucherExtact.Data = CType(New VoucherExtractData With {.DisplayOptions = DisplayOptions}.GetData(), BELMEVEL.Reports.Collection.VoucherExtact.Data)
		MakeColumn()
		FillRows(CType(data.Rows, BELMEVEL.Reports.Collection.VoucherExtact.RowCollection), 0)
		PutGrandTotalxml(data)
		Text = GetReportTitle()
	End Sub

	Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
		' With VchType 0 the title is plain Voucher Extract; with VchType 5 and VchTypeName Sales
		' it becomes Voucher Extract: Sales.
		Return "Voucher Extract" & If(DisplayOptions Is Nothing OrElse DisplayOptions.VchType = 0, "", ": " & DisplayOptions.VchTypeName)
	End Function

	Public Function GetDateRange() As String Implements IReportForm.GetDateRange
		Return MyBase.GetDateRange()
	End Function

	Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
	End Function

	Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
		Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
	End Function

	Private Sub frmVoucherExtract_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
	End Sub

	Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
	End Sub

	Protected Overrides Function GetXML() As String
	End Function
End Class
