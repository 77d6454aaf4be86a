' Builds a stock summary of the items moved over the options' period. GetData has GetInventoryRows
' sum the StockVoucherLines of each item into inward and outward quantity and value, keeps the
' rows in data and their number in count, then GetTotalAmount totals the four figures across every
' row. Options must be set before GetData, because the query takes its dates and voucher type from
' DisplayOptions.
Imports ADODB
Imports System.Data
Imports System.Data.SqlTypes
Imports BELMEVEL.Transaction
Imports GridExtensions.Formatting
Imports BELMEVEL.Exceptions
Imports BELMEVEL.SmartList
Imports BELMEVEL.DAL

<Serializable()> Public Class InventoryExtractData
	Implements IReportData

	''' <summary>
	''' Options returns and sets this same object; the setter's CType throws InvalidCastException
	''' for an object of another type.
	''' </summary>
	Public DisplayOptions As ParamInventoryExtract
	Public data As Collection.StockSummary.Data
	''' <summary>
	''' The number of item rows from the last GetData call.
	''' </summary>
	Public count As Integer

	''' <summary>
	''' Grid column positions, consecutive from 3 to 10, with the inward quantity, rate and value
	''' ahead of the outward ones.
	''' </summary>
	Private Enum ECOL
		ID = 3
		PARTICULARS = 4
		In_Qty = 5
		In_Rate = 6
		In_Value = 7
		Out_Qty = 8
		Out_Rate = 9
		Out_Value = 10
	End Enum

	Private htSymbol As Hashtable
	Private rsParent, rsStockItem As ADODB.Recordset
	Private rsExtract, rsRegExtract, rsExtractDetail As ADODB.Recordset
	Private iArLevel() As Integer
	Private dicDetails As Hashtable
	Private bIsFirstShow As Boolean

	Private sVchTypeID As String
	Private sVchAbbr As String
	Private sSymbol As String
	Private iStartCol, dStartrow, iFirstIndexCol, iSecondIndexCol As Integer
	Private iLevel, iExpandLevel As Integer
	Private cTotalInQty As Decimal
	Private cTotalOutQty As Decimal
	Private cTotalInValue As Decimal
	Private cTotalOutValue As Decimal
	Private unitsLookup As ItemUnitsLookup

	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	''' <summary>
	''' The stock items the vouchers of the options' type (all when 0) moved over the period, each with what came in and went out (quantity, rate, value; StockVoucherLines).
	''' </summary>
	Private Sub GetInventoryRows(ByVal rows As Collection.StockSummary.RowCollection, ByVal Multipler As Decimal)
		' Lines with Direction 1 feed the In sums, lines with -1 the Out sums, and lines with 0
		' are dropped. Both ends of the date range are inclusive. "@p2 = 0" turns off the type
		' filter, so a VchType of 0 takes every voucher type.
		Dim dt As DataTable = New DBMisc().GetDataTableSQL(
			"SELECT StockItemsID, ItemName, SUM(CASE WHEN Direction = 1 THEN Quantity ELSE 0 END) AS InQty, SUM(CASE WHEN Direction = 1 THEN Amount ELSE 0 END) AS InValue, " &
			"SUM(CASE WHEN Direction = -1 THEN Quantity ELSE 0 END) AS OutQty, SUM(CASE WHEN Direction = -1 THEN Amount ELSE 0 END) AS OutValue FROM StockVoucherLines " &
			"WHERE Direction <> 0 AND VoucherDate >= @p0 AND VoucherDate <= @p1 AND (@p2 = 0 OR VoucherTypesID = @p2) GROUP BY StockItemsID, ItemName ORDER BY ItemName",
			DisplayOptions.StartDate, DisplayOptions.EndDate, DisplayOptions.VchType)
		For Each r As DataRow In dt.Rows
			Dim row As New Collection.StockSummary.Row With {.ID = CInt(r("StockItemsID")), .StockItemID = CInt(r("StockItemsID")), .Name = r("ItemName").ToString(), .Cols = New Collection.StockSummary.ColGroupCollection}
			' Multipler scales the values only; the quantities stay as stored.
			row.Inward = New Collection.StockSummary.Column With {.Quantity = CDec(r("InQty")), .Value = CDec(r("InValue")) * Multipler}
			row.Outward = New Collection.StockSummary.Column With {.Quantity = CDec(r("OutQty")), .Value = CDec(r("OutValue")) * Multipler}
			For Each c As Collection.StockSummary.Column In {row.Inward, row.Outward}
				' The rate is value per unit, rounded to two places, so 1000 over 3 units gives
				' 333.33. With zero quantity the rate keeps its default and there is no division
				' by zero.
				If c.Quantity <> 0 Then c.Rate = Math.Round(c.Value / c.Quantity, 2)
			Next
			rows.Add(row)
		Next
	End Sub

	''' <summary>
	''' The inventory extract (a StockSummary.Data of the items' inward and outward columns).
	''' </summary>
	Public Function GetData() Implements IReportData.GetData
		Dim rows As New Collection.StockSummary.RowCollection
		' A multiplier of 1 keeps the values as stored.
		GetInventoryRows(rows, 1D)
		data = New Collection.StockSummary.Data With {.Rows = rows}
		count = rows.Count
		' This needs data to be set first, because GetTotalAmount reads data.Rows.
		GetTotalAmount()
		Return data
	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamInventoryExtract)
		End Set
	End Property

	Private Sub Customize()
	End Sub

	Private Sub ShowGrid()


	End Sub

	Private Sub GetTotalAmount()
		' When there are no rows, each of the four sums is zero.
		Dim rows As IEnumerable(Of Collection.StockSummary.Row) = data.Rows.Cast(Of Collection.StockSummary.Row)()
		cTotalInQty = rows.Sum(Function(r) r.Inward.Quantity)
		cTotalInValue = rows.Sum(Function(r) r.Inward.Value)
		cTotalOutQty = rows.Sum(Function(r) r.Outward.Quantity)
		cTotalOutValue = rows.Sum(Function(r) r.Outward.Value)
	End Sub

	Private Sub PutData(ByRef datarow As Integer, ByVal iGroupID As Integer, ByVal eNameStyle As GridExtensions.Formatting, ByRef GroupRows As Collection.StockSummary.RowCollection)
	End Sub

	Private Sub FillLedger(ByRef datarow As Integer, ByVal iLevel As Integer, ByRef rows As Collection.StockSummary.RowCollection)
	End Sub

	Private Sub PutGrandTotal()


	End Sub

End Class


Public Class InventoryVoucherExtractData
End Class
