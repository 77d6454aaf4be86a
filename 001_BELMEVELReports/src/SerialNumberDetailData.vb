''' <summary>
''' Data source for the serial number details report. The Options setter throws
''' InvalidCastException for any non-Nothing value that is not a ParamSerialNumberDetail.
''' </summary>
<Serializable()> _
Public Class SerialNumberDetailData
    Implements IReportData

    Private DisplayOptions As ParamSerialNumberDetail

    Public Sub New()

    End Sub

    Public Function GetData() As Object Implements IReportData.GetData

        Return Me.PutSerialNumberData()

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get

        Set(ByVal Value As Object)
            Me.DisplayOptions = CType(Value, ParamSerialNumberDetail)
        End Set

    End Property

    ''' <summary>
    ''' The serial numbers the vouchers' item lines hold (BatchSerialNumbers under their batch lines), each with its
    ''' voucher, party, rate and amount (its one unit's share of the line), by item and serial number; only the options' stock item (Integer.MinValue
    ''' or 0: all) and serial number (Nothing: all).
    ''' </summary>
    Private Function PutSerialNumberData() As Collection.SerialNumberDetails.VoucherData

        Return SerialNumberRows(DisplayOptions.StockItemID, DisplayOptions.SerialNumber)

    End Function

    ''' <summary>The rows of the serial numbers of one stock item (all when 0 or less), one serial number (all when empty).</summary>
    Friend Shared Function SerialNumberRows(ByVal stockItemID As Integer, ByVal serialNumber As String) As Collection.SerialNumberDetails.VoucherData
        Dim data As New Collection.SerialNumberDetails.VoucherData With {.VoucherRows = New Collection.SerialNumberDetails.VoucherRowCollection}
        Dim lines As DataTable = New DBMisc().GetDataTableSQL("SELECT l.ItemName, s.Name AS SerialNumber, l.VouchersID, l.VoucherDate, l.PartyName, l.VoucherTypeName, l.VoucherNumber, l.Narration, b.GodownName, b.BatchName, l.Rate, l.Amount, l.Quantity " &
            "FROM BatchSerialNumbers s INNER JOIN BatchAllocations b ON b.BatchAllocationsID = s.BatchAllocationsID INNER JOIN InventoryAllocation i ON i.VouchersID = b.VouchersID AND i.LedgerID = b.LedgerID AND i.ID = b.InventoryID " &
            "INNER JOIN StockVoucherLines l ON l.LineID = i.InventoryAllocationID WHERE (@p0 <= 0 OR l.StockItemsID = @p0) AND (@p1 = '' OR s.Name = @p1) ORDER BY l.ItemName, s.Name, l.VoucherDate, l.VouchersID", stockItemID, If(serialNumber, ""))
        For Each r As DataRow In lines.Rows
            data.VoucherRows.Add(New Collection.SerialNumberDetails.VoucherRow With {.ItemName = r("ItemName").ToString(), .SerialNumber = r("SerialNumber").ToString(), .VoucherID = CInt(r("VouchersID")), .VoucherDate = CDate(r("VoucherDate")),
                .PartyName = r("PartyName").ToString(), .VoucherType = r("VoucherTypeName").ToString(), .VoucherNo = r("VoucherNumber").ToString(), .Narration = r("Narration").ToString(), .GodownName = r("GodownName").ToString(),
                .BatchName = r("BatchName").ToString(), .Rate = CDec(r("Rate")), .Amount = CDec(r("Amount")) / CDec(r("Quantity"))})
        Next
        Return data
    End Function


End Class
