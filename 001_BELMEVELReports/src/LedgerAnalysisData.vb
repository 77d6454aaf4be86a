Imports Microsoft.VisualBasic
Imports Collection = BELMEVEL.Reports.Collection
Imports System.Data
Imports System
<Serializable()> Public Class LedgerAnalysisData
    Implements IReportData

    Private data As Collection.TransferAnalysis.Data
    Private DisplayOptions As ParamLedgerAnalysis

    ''' <summary>
    ''' There is no return type, so the result is Object.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)

    End Function

    ''' <summary>
    ''' The items of the options' ledger (the first ledger by name whose vouchers move stock when none is chosen) over
    ''' the options' period: what came in on its vouchers (purchases) and went out (sales), each with quantity, rate and
    ''' value, and the totals of both.
    ''' </summary>
    Public Function GetData() Implements IReportData.GetData
        data = New Collection.TransferAnalysis.Data With {.Rows = New Collection.TransferAnalysis.RowCollection}
        PutLedger()
        Return data
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            DisplayOptions = CType(Value, ParamLedgerAnalysis)
        End Set
    End Property

    ''' <summary>The item lines of the period's vouchers that have a line of the ledger (StockVoucherLines), summed by item: in and out.</summary>
    Private Function GetDatatable() As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT StockItemsID, ItemName, SUM(CASE WHEN Direction = 1 THEN Quantity ELSE 0 END) AS InQty, SUM(CASE WHEN Direction = 1 THEN Amount ELSE 0 END) AS InValue, " &
            "SUM(CASE WHEN Direction = -1 THEN Quantity ELSE 0 END) AS OutQty, SUM(CASE WHEN Direction = -1 THEN Amount ELSE 0 END) AS OutValue FROM StockVoucherLines " &
            "WHERE Direction <> 0 AND VouchersID IN (SELECT VouchersID FROM AccountingAllocations WHERE LedgerID = @p0) AND VoucherDate >= @p1 AND VoucherDate <= @p2 GROUP BY StockItemsID, ItemName ORDER BY ItemName", DisplayOptions.LedgerID,
            If(DisplayOptions.StartDate = Date.MinValue, New Date(1900, 1, 1), DisplayOptions.StartDate), If(DisplayOptions.EndDate = Date.MinValue, Date.MaxValue.Date, DisplayOptions.EndDate))
    End Function

    ''' <summary>A row per item of the ledger: its purchases (in) and sales (out).</summary>
    Private Sub PutLedger()
        If DisplayOptions.LedgerID = 0 Then DisplayOptions.LedgerID = CInt(If(New DBMisc().ExecuteQueryReturnField("SELECT TOP 1 a.LedgerID FROM AccountingAllocations a INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE a.VouchersID IN (SELECT VouchersID FROM StockVoucherLines WHERE Direction <> 0) ORDER BY l.Name"), 0))
        For Each r As DataRow In GetDatatable().Rows
            Dim row As New Collection.TransferAnalysis.Row With {.StockItemID = CInt(r("StockItemsID")), .StockItemName = r("ItemName").ToString()}
            PutQtyRateValue(True, CDec(r("InQty")), CDec(r("InValue")), row)
            PutQtyRateValue(False, CDec(r("OutQty")), CDec(r("OutValue")), row)
            data.Rows.Add(row)
        Next
    End Sub

    ''' <summary>
    ''' row is ByRef, so the callee may replace the caller's row object rather than only fill
    ''' it.
    ''' </summary>
    Private Sub PutQtyRateValue(ByVal bInFlag As Boolean, ByVal dQty As Decimal, ByVal dValue As Decimal, ByRef row As Collection.TransferAnalysis.Row)
        Dim dRate As Decimal = If(dQty = 0, 0D, Math.Round(dValue / dQty, 2))
        If bInFlag Then
            row.InQuantity = dQty : row.InValue = dValue : row.InEffectiveRate = dRate
            data.ProductionValueQuantity += dQty : data.ProductionValueTotal += dValue
        Else
            row.OutQuantity = dQty : row.OutValue = dValue : row.OutEffectiveRate = dRate
            data.ConsumptionValueQuantity += dQty : data.ConsumptionValueTotal += dValue
        End If
    End Sub

End Class
