' Produces the stock vouchers report for one stock item. GetData picks the item, falling back to
' the first item by name when none is set. StockVouchers then builds a MainRow whose children are
' an opening row followed by the item's in and out lines for the period. The opening quantity and
' value, and the single rate used to value outward lines, come from the period's stock balance row
' for that item.
#Region "Imports Directives"

Imports System.Data

Imports BELMEVEL.Reports.Collection

#End Region

#Region "class StockVouchersData"
<Serializable()> _
Public Class StockVouchersData
	Implements IReportData

#Region "Member Variables"
	Private mCriteria As String
#End Region

#Region "Constructors"
	<Obsolete()> _
	Public Sub New(ByVal criteria As String)
	End Sub
	Public Sub New()
	End Sub
#End Region

#Region "new methods"

	Private DisplayOptions As ParamStockVoucher

	Private Function GetClosingStockValue(ByVal startDate As Date, ByVal endDate As Date) As Collection.StockDetails
		Return Nothing
	End Function

	Private Function GetClosingStockValue(ByVal endDate As Date) As Collection.StockDetails
		Return Nothing
	End Function

#End Region

	Private Sub SetCriteria()
	End Sub

	''' <summary>
	''' The stock item's vouchers from startDate to endDate in date order, after an opening row: each
	''' line in or out (outward valued at the item's average cost), its voucher behind it; the
	''' closing runs down the rows (MainRow.Fill).
	''' </summary>
	Private Function StockVouchers(ByVal startDate As Date, ByVal endDate As Date) As Collection.StockVouchers.MainRow
		' The item name is read before the balance check, so an item with no balance row still
		' returns a named MainRow with no children.
		Dim main As New Collection.StockVouchers.MainRow With {.StockItemName = StockItemName(), .IsPrevEntryExists = True}
		Dim balance As DataRow = ReportsCore.modDeclare.GetStockBalances(startDate, endDate).Select().FirstOrDefault(Function(r) CInt(r("ID")) = DisplayOptions.StockItemID)
		If balance Is Nothing Then Return main
		' This one balance rate values every outward line in the period.
		Dim rate As Decimal = CDec(balance("Rate"))
		Dim opening As New Collection.StockVouchers.VoucherRow With {.isVchOrSub = True, .PostingRef = New Inventory.VoucherData With {.Particulars = "Opening Balance"}}
		opening.Qty.In = CDec(balance("OpeningQty"))
		opening.Value.In = CDec(balance("OpeningValue"))
		main.Children.Add(opening)
		Dim lines As DataTable = New DBMisc().GetDataTableSQL("SELECT VouchersID, VoucherDate, PartyName, VoucherTypeName, VoucherNumber, Quantity, Rate, Amount, Direction FROM StockVoucherLines " &
			"WHERE StockItemsID = @p0 AND Direction <> 0 AND VoucherDate >= @p1 AND VoucherDate <= @p2 ORDER BY VoucherDate, VouchersID", DisplayOptions.StockItemID, If(startDate = Date.MinValue, New Date(1900, 1, 1), startDate), If(endDate = Date.MinValue, Date.MaxValue.Date, endDate))
		For Each r As DataRow In lines.Rows
			Dim inward As Boolean = CInt(r("Direction")) = 1
			' OnlyOutwardEntries skips inward lines and OnlyInwardEntries skips outward ones. With
			' both set, every line is skipped and only the opening row remains.
			If (inward AndAlso DisplayOptions.OnlyOutwardEntries) OrElse (Not inward AndAlso DisplayOptions.OnlyInwardEntries) Then Continue For
			Dim row As New Collection.StockVouchers.VoucherRow With {.isVchOrSub = True, .IsGoodsIn = inward, .IsGoodsOut = Not inward,
				.PostingRef = New Inventory.VoucherData With {.PostingID = CInt(r("VouchersID")), .VoucherDate = CDate(r("VoucherDate")), .Particulars = r("PartyName").ToString(), .VoucherType = r("VoucherTypeName").ToString(), .VoucherNo = r("VoucherNumber").ToString()}}
			If inward Then
				row.Qty.In = CDec(r("Quantity"))
				row.Rate.In = CDec(r("Rate"))
				row.Value.In = CDec(r("Amount"))
			Else
				row.Qty.Out = CDec(r("Quantity"))
				row.Rate.Out = rate
				' Outward value is quantity times the balance rate, rounded to two places; for
				' example, 3 at 12.345 gives 37.04. The line's own Rate and Amount are not used
				' for outward rows.
				row.Value.Out = Math.Round(row.Qty.Out * rate, 2)
			End If
			main.Children.Add(row)
		Next
		Return main
	End Function

	''' <summary>The name of the options' stock item.</summary>
	Private Function StockItemName() As String
		' Appending an empty string turns a Nothing result into empty text.
		Return CStr(New DBMisc().ExecuteQueryReturnField("SELECT Name FROM tblStockItem WHERE ID = @p0", DisplayOptions.StockItemID) & "")
	End Function

	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockVouchers.MainRow)

	End Function

	''' <summary>The options' stock item's vouchers over the options' period (every date when unset); with no item chosen, the first item by name.</summary>
	Public Function GetData() As Object Implements IReportData.GetData
		' The chosen ID is written back into the options, so the caller sees it too. If the query
		' returns Nothing, the ID stays 0.
		If DisplayOptions.StockItemID = 0 Then DisplayOptions.StockItemID = CInt(If(New DBMisc().ExecuteQueryReturnField("SELECT ID FROM tblStockItem ORDER BY Name"), 0))
		Return StockVouchers(DisplayOptions.StartDate, DisplayOptions.EndDate)
	End Function

	'get /set the Options
	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamStockVoucher)
		End Set
	End Property

	Private Sub BillsPending(ByVal obj As Collection.StockVouchers.MainRow, ByVal bIsSalesPending As Boolean)
	End Sub

End Class

#End Region
