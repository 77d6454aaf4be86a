' Produces the transfer analysis for one journal voucher type. GetData starts a fresh Data with an
' empty row collection. PutTransferItemsNew2 then fills it with one row per stock item from that
' type's lines in the period, putting inward and outward sums side by side and adding both sides
' into the report totals.
#Region "Imports"
Imports System
Imports System.Data
Imports ADODB
Imports BELMEVEL.Reports.Collection

#End Region

#Region "TransferAnalysisData"
<Serializable()> _
Public Class TransferAnalysisData
	Implements IReportData

	Public rsdecimal As ADODB.Recordset
	Public str1 As String
	Public i As Integer
	Private data As Collection.TransferAnalysis.Data
	Public DisplayOptions As ParamTransferAnalysis
	Private bKeyF12Pressed As Boolean
	Private sSymbol As String
	Private lActQty As Integer
	Private lUnitId As Integer
	Private lGroupNo As Integer
	Private lToTNoOfBuyRows As Integer
	Private lStartRow As Integer
	Private arTotNoOfMainItems() As String
	Private arStockItemID() As String
	Private arStockItemName() As String
	Private arToTStockQty() As String
	Private arToTStockAmount() As String
	Private arSymbol() As String
	Private arBuyerStockItemName() As String
	Private arTotBuyStockAmt() As String
	Private arTotBuyQty() As String
	Private arBuySymbol() As String
	Private arQtyColPosition() As String
	Private arBRERColPosition() As String
	Private arValueColPosition() As String
	Private bEscape As Boolean
	Private Const lStartCol As Integer = 2
	Private Enum ECOL
		COL1 = 1
		COL2 = 2
		COL3 = 3
		COL4 = 4
		COL5 = 5
		COL6 = 6
	End Enum
	Private Enum ECOLWidth
		COL1 = 20
		COL2 = 300
		COL3 = 100
		COL4 = 100
		COL5 = 100
		COL6 = 100
	End Enum
	Private iColumnGroup As Integer
	Private bCheckUnitOfMeasure As Boolean
	Private bCheckBoldForProduction As Boolean
	Private bCheckBoldForConsumption As Boolean
	Private rsUnits As ADODB.Recordset

	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	'get the Data
	''' <summary>
	''' The transfers of the options' journal type (the first stock or manufacturing journal type when none is chosen) over
	''' the options' period: each item's production (destination lines, in) and consumption (source lines, out) with quantity,
	''' rate and value, and the totals of both sides.
	''' </summary>
	Public Function GetData() As Object Implements IReportData.GetData
		' Data is rebuilt on every call, so totals from an earlier call do not carry over.
		data = New Collection.TransferAnalysis.Data With {.Rows = New Collection.TransferAnalysis.RowCollection}
		PutTransferItemsNew2()
		Return data
	End Function

	'get /set the Options
	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamTransferAnalysis)
		End Set
	End Property

	''' <summary>The journal type's item lines of the period (StockVoucherLines) summed by item and side, with the totals.</summary>
	Private Sub PutTransferItemsNew2()
		Dim db As New DBMisc
		' With no journal chosen, the lowest VoucherType_Id among the listed types is used and
		' written back to the options. If the query returns Nothing, the ID stays 0 and no lines
		' match.
		If DisplayOptions.JournalID = 0 Then DisplayOptions.JournalID = CInt(If(db.ExecuteQueryReturnField("SELECT MIN(VoucherType_Id) FROM VoucherType WHERE TypeOfVoucher IN (23, 26)"), 0))
		' Appending an empty string gives empty text when no type name is found.
		data.VoucherTypeName = CStr(db.ExecuteQueryReturnField("SELECT Name FROM VoucherType WHERE VoucherType_Id = @p0", DisplayOptions.JournalID) & "")
		' Lines are split by Direction: 1 feeds the in sums and -1 the out sums. Grouping also by
		' ItemName means an item whose lines carry two names yields two rows.
		For Each r As DataRow In db.GetDataTableSQL("SELECT StockItemsID, ItemName, SUM(CASE WHEN Direction = 1 THEN Quantity ELSE 0 END) AS InQty, SUM(CASE WHEN Direction = 1 THEN Amount ELSE 0 END) AS InValue, " &
				"SUM(CASE WHEN Direction = -1 THEN Quantity ELSE 0 END) AS OutQty, SUM(CASE WHEN Direction = -1 THEN Amount ELSE 0 END) AS OutValue FROM StockVoucherLines " &
				"WHERE VoucherTypesID = @p0 AND VoucherDate >= @p1 AND VoucherDate <= @p2 GROUP BY StockItemsID, ItemName ORDER BY ItemName", DisplayOptions.JournalID,
				If(DisplayOptions.StartDate = Date.MinValue, New Date(1900, 1, 1), DisplayOptions.StartDate), If(DisplayOptions.EndDate = Date.MinValue, Date.MaxValue.Date, DisplayOptions.EndDate)).Rows
			Dim row As New Collection.TransferAnalysis.Row With {.StockItemID = CInt(r("StockItemsID")), .StockItemName = r("ItemName").ToString(), .InQuantity = CDec(r("InQty")), .InValue = CDec(r("InValue")), .OutQuantity = CDec(r("OutQty")), .OutValue = CDec(r("OutValue"))}
			' Effective rates are value over quantity to two places, left unset at zero quantity;
			' for example, 250 over 4 gives 62.5.
			If row.InQuantity <> 0 Then row.InEffectiveRate = Math.Round(row.InValue / row.InQuantity, 2)
			If row.OutQuantity <> 0 Then row.OutEffectiveRate = Math.Round(row.OutValue / row.OutQuantity, 2)
			data.Rows.Add(row)
			' The quantity totals add raw quantities across all items, whatever their units.
			data.ProductionValueQuantity += row.InQuantity
			data.ProductionValueTotal += row.InValue
			data.ConsumptionValueQuantity += row.OutQuantity
			data.ConsumptionValueTotal += row.OutValue
		Next
	End Sub


End Class

#End Region
