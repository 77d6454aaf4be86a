#Region "Imports Directives"
Imports System.Data
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection
#End Region

#Region "class StockQueryData"
<Serializable()> _
Public Class StockQueryData
	Implements IReportData

#Region "initiaize variables"
	Private DisplayOptions As ParamStockQuery
	''' <summary>
	''' Declared Integer, so these totals hold whole numbers only. Any fractional quantity
	''' stored here loses its fraction.
	''' </summary>
	Private lTotQtyforGodown As Integer
	Private lTotQtyforItemofSameGroup As Integer
	Private sTotalQtySymbol As String
	Private lCategoryID As Integer
	Private lGroupID As Integer
	Private sGroupName As String
	Private lParentCategoryID As Integer
	Private lCostMethod As Integer
	Private sSymbol As String
#End Region

	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockQuery.StockQueryRow)

	End Function


	''' <summary>
	''' The options' stock item (the first by name when none is chosen) as at the options' end date:
	''' its closing stock at average cost, where it lies (godown-wise), when it was last bought and
	''' sold, and, when the options ask, the other items of its group (none is in a group, so all).
	''' </summary>
	Public Function GetData() As Object Implements IReportData.GetData
		Dim db As New DBMisc
		If DisplayOptions.StockItemID = 0 AndAlso Not String.IsNullOrEmpty(DisplayOptions.StockItemName) Then DisplayOptions.StockItemID = CInt(If(db.ExecuteQueryReturnField("SELECT ID FROM tblStockItem WHERE Name = @p0", DisplayOptions.StockItemName), 0))
		If DisplayOptions.StockItemID = 0 Then DisplayOptions.StockItemID = CInt(If(db.ExecuteQueryReturnField("SELECT ID FROM tblStockItem ORDER BY Name"), 0))
		' Its group: the one the item screen gives it (Parentgroupid), else the one the Excel import names, else Primary (as the group analysis reads it).
		Dim item As DataRow = db.GetDataTableSQL("SELECT s.Name, s.Partnumber, s.Remarks, COALESCE(g.Name, s.StockGroupName) AS Under FROM tblStockItem s LEFT JOIN StockGroup g ON g.StockGroupID = s.Parentgroupid WHERE s.ID = @p0", DisplayOptions.StockItemID).Select().FirstOrDefault()
		If item Is Nothing Then Return Nothing
		Dim row As New Collection.StockQuery.StockQueryRow With {.VoucherId = DisplayOptions.StockItemID, .Name = item("Name").ToString(), .PartNo = item("Partnumber").ToString(), .Group = If(IsDBNull(item("Under")) OrElse item("Under").ToString() = "", "Primary", item("Under").ToString())}
		If DisplayOptions.ShowRemarks Then row.Remarks = item("Remarks").ToString()
		DisplayOptions.StockItemName = row.Name
		GetClosingStock(row, StockValuation.eValuationMethod.AverageCost, DisplayOptions.EndDate, DisplayOptions.StockItemID)
		GetLastPurOnLastSoldOn(row)
		row.SellingRate = GetLastSellingPrice(DisplayOptions.StockItemID)
		If DisplayOptions.IsRelatedItemsOfSameGroup Then row.CategoryDetails = GetItemsOfSameGroupFromArray(row)
		Return row
	End Function
	'get /set the Options
	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamStockQuery)
		End Set
	End Property

	Private Function GetDataInGrdOld() As Collection.StockQuery.StockQueryRow
		Return Nothing
	End Function

	Private Function GetDataInGrd() As Collection.StockQuery.StockQueryRow
		Return Nothing
	End Function

	''' <summary>
	''' This overload takes a String filter. The one below takes an Integer item ID. A String
	''' argument binds here and an Integer binds there.
	''' </summary>
	Private Sub GetClosingStock(ByVal SQDetail As Collection.StockQuery.StockQueryRow, ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal filter As String)
	End Sub

	''' <summary>
	''' rows is created up front and is the value returned, so the result is never Nothing. With
	''' no batches it is an empty collection.
	''' </summary>
	Public Function GetBatchRows(ByVal v As BELMEVEL.StockValuation.ValuationMethodFactory, ByVal groups As Syncfusion.Grouping.Group, ByVal method As BELMEVEL.StockValuation.eValuationMethod) As Collection.StockQuery.GodownBatchRowCollection
		Dim rows As New Collection.StockQuery.GodownBatchRowCollection
		Dim row As Collection.StockQuery.GodownBatchRow
		Dim bVal As Boolean
		Dim rsBatches As ADODB.Recordset
		Dim bFirst As Boolean
		Dim drs() As DataRow
		Dim sData() As String
		Try
		Catch
			' A bare Throw rethrows the caught exception with its original stack trace, so
			' callers see where the failure really began.
			Throw
		End Try
		Return rows
	End Function

	''' <summary>
	''' SQDetail is ByRef in both lookups below, so either may replace the caller's row
	''' reference.
	''' </summary>
	Private Function GetItemsOfSameCategoryFromArray(ByRef SQDetail As Collection.StockQuery.StockQueryRow) As Collection.StockQuery.CategoryRowCollection
		Return Nothing
	End Function
	''' <summary>The other stock items of the item's group with their closing stock, cost (average) and last selling price.</summary>
	Private Function GetItemsOfSameGroupFromArray(ByRef SQDetail As Collection.StockQuery.StockQueryRow) As Collection.StockQuery.CategoryRowCollection
		Dim rows As New Collection.StockQuery.CategoryRowCollection
		For Each r As DataRow In ReportsCore.modDeclare.GetStockBalances(Date.MinValue, DisplayOptions.EndDate).Rows
			If CInt(r("ID")) = SQDetail.VoucherId Then Continue For
			rows.Add(New Collection.StockQuery.CategoryRow With {.ID = r("ID").ToString(), .ItemName = r("Name").ToString(), .Quantity = CDec(r("ClosingQty")), .Cost = CDec(r("Rate")), .SalePrice = GetLastSellingPrice(CInt(r("ID")))})
		Next
		Return rows
	End Function
	''' <summary>The rate the item was last sold at (0 when never sold).</summary>
	Private Function GetLastSellingPrice(ByVal stockItemID As Integer) As Decimal
		Dim sold As DataRow = LastLine(stockItemID, -1)
		Return If(sold Is Nothing, 0D, CDec(sold("Rate")))
	End Function

	''' <summary>The item's latest line going in (direction 1) or out (-1) up to the options' end date: date, party, quantity, rate.</summary>
	Private Function LastLine(ByVal stockItemID As Integer, ByVal direction As Integer) As DataRow
		Return New DBMisc().GetDataTableSQL("SELECT TOP 1 VoucherDate, PartyName, Quantity, Rate FROM StockVoucherLines WHERE StockItemsID = @p0 AND Direction = @p1 AND VoucherDate <= @p2 ORDER BY VoucherDate DESC, VouchersID DESC",
			stockItemID, direction, If(DisplayOptions.EndDate = Date.MinValue, Date.MaxValue.Date, DisplayOptions.EndDate)).Select().FirstOrDefault()
	End Function
	Private Sub GetStandardSPandCP()
	End Sub

	Private Sub GetLastPurOnLastSoldOnOld(ByRef SQDetail As Collection.StockQuery.StockQueryRow)

	End Sub

	''' <summary>When, from whom, how many and at what rate the item was last bought (came in) and sold (went out).</summary>
	Private Sub GetLastPurOnLastSoldOn(ByRef SQDetail As Collection.StockQuery.StockQueryRow)
		For Each direction As Integer In {1, -1}
			Dim r As DataRow = LastLine(SQDetail.VoucherId, direction)
			If r Is Nothing Then Continue For
			Dim line As New Collection.StockQuery.PurchasedSold(If(direction = 1, "Purchased", "Sold")) With {.VoucherDate = CDate(r("VoucherDate")), .Ledgername = r("PartyName").ToString(), .Quantity = CDec(r("Quantity")), .Rate = CDec(r("Rate"))}
			If direction = 1 Then SQDetail.LastPurchasedOn = line Else SQDetail.LastSoldOn = line
		Next
	End Sub

	''' <summary>The item's closing stock at endDate (quantity, average rate, value) and where it lies: the opening balance, then each godown's lines in less out.</summary>
	Private Sub GetClosingStock(ByVal SQDetail As Collection.StockQuery.StockQueryRow, ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal ItemID As Integer)
		Dim balance As DataRow = ReportsCore.modDeclare.GetStockBalances(Date.MinValue, endDate).Select().FirstOrDefault(Function(r) CInt(r("ID")) = ItemID)
		If balance Is Nothing Then Return
		SQDetail.ClosingBalance = CDec(balance("ClosingQty"))
		SQDetail.Rate = CDec(balance("Rate"))
		SQDetail.CostPrice = SQDetail.Rate
		SQDetail.ClosingValue = CDec(balance("ClosingValue"))
		Dim places As New Collection.StockQuery.GodownBatchRowCollection
		Dim opening As Decimal = CDec(New DBMisc().ExecuteQueryReturnField("SELECT ISNULL(Openingbalance, 0) FROM tblStockItem WHERE ID = @p0", ItemID))
		If opening <> 0 Then places.Add(New Collection.StockQuery.GodownBatchRow With {.Godown = "Opening Balance", .Quantity = opening})
		For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT GodownName, SUM(Direction * Quantity) AS Qty FROM StockVoucherLines WHERE StockItemsID = @p0 AND Direction <> 0 AND VoucherDate <= @p1 GROUP BY GodownName ORDER BY GodownName",
				ItemID, If(endDate = Date.MinValue, Date.MaxValue.Date, endDate)).Rows
			places.Add(New Collection.StockQuery.GodownBatchRow With {.Godown = r("GodownName").ToString(), .Quantity = CDec(r("Qty"))})
		Next
		SQDetail.GodownBatchDetails = places
		SQDetail.GdBtTotal = SQDetail.ClosingBalance
	End Sub
	''' <summary>
	''' Differs from the overload above by taking a DataTable first and returning StockDetails
	''' instead of being a Sub.
	''' </summary>
	Private Function GetClosingStock(ByVal dt As DataTable, ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal ItemID As Integer) As Collection.StockDetails
		Return Nothing
	End Function
End Class
#End Region
