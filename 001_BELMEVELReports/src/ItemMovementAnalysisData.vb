Imports Microsoft.VisualBasic
Imports System
<Serializable()> Public Class MovementValue
	Public Quantity As Decimal
	Public AddlAmount As Decimal
	Public Value As Decimal
	Public ID As Integer

	''' <summary>
	''' This is read-only with no backing field, so the rate is worked out on each read and
	''' cannot be set directly.
	''' </summary>
	Public ReadOnly Property BasicRate() As Decimal
		Get

		End Get
	End Property

	''' <summary>
	''' This is also read-only and never stored.
	''' </summary>
	Public ReadOnly Property EffectiveRate() As Decimal
		Get

		End Get
	End Property

End Class

<Serializable()> Public Class ItemMovementAnalysisData
	Implements IReportData

	Private data As Collection.ItemMovementAnalysis.Data
	Public DisplayOptions As ParamItemMovementAnalysis

	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	''' <summary>
	''' The options' stock item (the first by name when none is chosen) over the options' period:
	''' whom it was bought from and sold to (each party's quantity, rate and value), and what stock
	''' and manufacturing journals produced and consumed of it.
	''' </summary>
	Public Function GetData() Implements IReportData.GetData
		data = New Collection.ItemMovementAnalysis.Data
		GetItemNameAndUnits()
		GetBuyersAndSuppliersNew()
		GetTransfers()
		Return data
	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamItemMovementAnalysis)
		End Set
	End Property

	Private Sub GetItemNameAndUnits()
		Dim db As New DBMisc
		If DisplayOptions.StockItemID = 0 Then DisplayOptions.StockItemID = CInt(If(db.ExecuteQueryReturnField("SELECT ID FROM tblStockItem ORDER BY Name"), 0))
		data.StockItemID = DisplayOptions.StockItemID
		data.StockItemName = CStr(db.ExecuteQueryReturnField("SELECT Name FROM tblStockItem WHERE ID = @p0", data.StockItemID) & "")
		DisplayOptions.StockItemName = data.StockItemName
	End Sub

	''' <summary>Production (in) and consumption (out) of the item by stock and manufacturing journals (kinds 23, 26), by voucher type.</summary>
	Private Sub GetTransfers()
		data.Production = GetRows(1, "Kind IN (23, 26)", "VoucherTypeName")
		data.Consumption = GetRows(-1, "Kind IN (23, 26)", "VoucherTypeName")
	End Sub

	''' <summary>One row of a party (or voucher type): its quantity and value, the rate they give.</summary>
	Private Function GetRow(ByVal dr As System.Data.DataRow, ByVal Name As String) As Collection.ItemMovementAnalysis.Row
		Dim row As New GridGroup With {.Name = Name, .Quantity = Math.Round(CDec(dr("Qty")), 2), .Value = Math.Round(CDec(dr("Value")), 2)}
		If row.Quantity <> 0 Then row.BasicRate = Math.Round(row.Value / row.Quantity, 2)
		row.EffectiveRate = row.BasicRate
		Return row
	End Function

	''' <summary>The item's suppliers (lines coming in) and buyers (lines going out), by party.</summary>
	Private Sub GetBuyersAndSuppliersNew()
		data.Suppliers = GetRows(1, "Kind NOT IN (23, 26)", "PartyName")
		data.Buyers = GetRows(-1, "Kind NOT IN (23, 26)", "PartyName")
	End Sub

	''' <summary>The item's lines of the period going in (1) or out (-1) whose kind meets kinds, summed by column by.</summary>
	Private Function GetRows(ByVal direction As Integer, ByVal kinds As String, ByVal by As String) As Collection.ItemMovementAnalysis.RowCollection
		Dim rows As New Collection.ItemMovementAnalysis.RowCollection
		For Each dr As System.Data.DataRow In New DBMisc().GetDataTableSQL("SELECT " & by & " AS Name, SUM(Quantity) AS Qty, SUM(Amount) AS Value FROM StockVoucherLines WHERE StockItemsID = @p0 AND Direction = @p1 AND " & kinds &
				" AND VoucherDate >= @p2 AND VoucherDate <= @p3 GROUP BY " & by & " ORDER BY " & by, data.StockItemID, direction,
				If(DisplayOptions.StartDate = Date.MinValue, New Date(1900, 1, 1), DisplayOptions.StartDate), If(DisplayOptions.EndDate = Date.MinValue, Date.MaxValue.Date, DisplayOptions.EndDate)).Rows
			rows.Add(GetRow(dr, dr("Name").ToString()))
		Next
		Return rows
	End Function

End Class
