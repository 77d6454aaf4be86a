' Builds the order details report for one set of ParamOrderDetails. GetData runs
' GetSalePurchaseOrderData, which reads order lines of one kind as at the end date and filters
' them by date, item and party. It attaches to each order line the stock movements that name that
' order, then files the line as Outstanding or Cleared by its pending balance. Delivery lines that
' name no order are collected as Goods. GetRow turns any such line into a row valued at its rate.
Imports Microsoft.VisualBasic

<Serializable()> Public Class OrderDetailsData
    Implements IDisposable, IReportData

    ''' <summary>
    ''' Set through the untyped Options property. GetData needs it before it can run.
    ''' </summary>
    Dim displayOptions As ParamOrderDetails
    Dim noOfDays As Decimal

    Private Function Multicurrency(ByVal Multipler As Decimal)
        data.OrderAmount /= Multipler
        data.OrderRate /= Multipler

    End Function

#Region "Function GetData()"
    Public Function GetData() Implements IReportData.GetData
        Return GetSalePurchaseOrderData()
    End Function
#End Region

#Region "Options"
    Public Property Options() Implements IReportData.Options
        Get
            Return displayOptions
        End Get
        Set(ByVal Value)
            displayOptions = Value
        End Set
    End Property
#End Region

    Dim goodsTotalBalanceQty, outTotalBalanceQty, clearTotalBalanceQty, goodsTotalOrderQty, outTotalOrderQty, clearTotalOrderQty, goodsTotalValue, outTotalValue, clearTotalValue As Decimal

#Region "Data genration"
    ''' <summary>
    ''' One VoucherData object per instance. Each GetData call gives it fresh collections but
    ''' returns this same object, so a result held from an earlier call is refilled.
    ''' </summary>
    Dim data As New Collection.OrderDetails.VoucherData
    ''' <summary>
    ''' The sales orders (IsSalesOrder) or purchase orders of the options' period, item and party,
    ''' each line with what the invoices naming the order have moved (its detail rows): those with a
    ''' balance still pending as at the end date (Outstanding) and those fully met (Cleared); and
    ''' the goods delivered (received) that name no order (Goods).
    ''' </summary>
    Private Function GetSalePurchaseOrderData() As Collection.OrderDetails.VoucherData
        Dim db As New DBMisc
        ' An unset DateTo (Date.MinValue) means no upper bound, so every date up to the maximum
        ' passes.
        Dim toDate As Date = If(displayOptions.DateTo = Date.MinValue, Date.MaxValue.Date, displayOptions.DateTo)
        ' Both date ends are inclusive. Concatenating "" turns Nothing into an empty string, and
        ' an empty item or party name matches every line. Otherwise the names must match exactly.
        Dim keep As Func(Of DataRow, Boolean) = Function(l) CDate(l("VoucherDate")) >= displayOptions.DateFrom AndAlso CDate(l("VoucherDate")) <= toDate AndAlso
            (String.IsNullOrEmpty(CStr(displayOptions.strStockItemName & "")) OrElse l("ItemName").ToString() = CStr(displayOptions.strStockItemName)) AndAlso
            (String.IsNullOrEmpty(CStr(displayOptions.strLedgerName & "")) OrElse l("PartyName").ToString() = CStr(displayOptions.strLedgerName))
        data.Outstanding = New Collection.OrderDetails.VoucherRowCollection
        data.Cleared = New Collection.OrderDetails.VoucherRowCollection
        data.Goods = New Collection.OrderDetails.VoucherRowCollection
        ' GetOrderLines is read as at toDate, and its Pending column becomes each row's balance.
        ' Kind 21 is used for sales orders and 12 otherwise.
        For Each l As DataRow In ReportsCore.modDeclare.GetOrderLines(toDate).Select(If(displayOptions.IsSalesOrder, "Kind = 21", "Kind = 12")).Where(keep)
            Dim row As Collection.OrderDetails.VoucherRow = GetRow(l, CDec(l("Pending")))
            row.DetailRows = New Collection.OrderDetails.DetailRowCollection
            ' Only lines that move stock (Direction <> 0) for the same order number and item, up
            ' to toDate, are listed in date order.
            For Each d As DataRow In db.GetDataTableSQL("SELECT VoucherDate, VoucherTypeName, VoucherNumber, Quantity, Rate FROM StockVoucherLines WHERE OrderNo = @p0 AND StockItemsID = @p1 AND Direction <> 0 AND VoucherDate <= @p2 ORDER BY VoucherDate, VouchersID",
                    l("VoucherNumber").ToString(), CInt(l("StockItemsID")), toDate).Rows
                row.DetailRows.Add(New Collection.OrderDetails.DetailRow With {.VoucherDate = CDate(d("VoucherDate")), .Abbr = d("VoucherTypeName").ToString(), .VoucherNo = d("VoucherNumber").ToString(), .OrderNo = row.OrderNo, .Quantity = CDec(d("Quantity")), .Rate = CDec(d("Rate"))})
            Next
            ' A balance of zero or below counts as cleared.
            If row.BalancedQty > 0 Then data.Outstanding.Add(row) Else data.Cleared.Add(row)
        Next
        ' Goods lines use their own Quantity as the balance and go through the same date, item and
        ' party filter.
        For Each l As DataRow In db.GetDataTableSQL("SELECT VoucherNumber, VoucherDate, PartyName, StockItemsID, ItemName, Quantity, Rate, Amount FROM StockVoucherLines WHERE Kind IN (@p0, @p1) AND OrderNo IS NULL ORDER BY VoucherDate, VouchersID",
                If(displayOptions.IsSalesOrder, 4, 16), If(displayOptions.IsSalesOrder, 20, 11)).Select().Where(keep)
            data.Goods.Add(GetRow(l, CDec(l("Quantity"))))
        Next
        Return data
    End Function

    ''' <summary>An order (or goods) line as a row: its voucher, party, item, quantity, rate and balance valued at the rate.</summary>
    Private Function GetRow(ByVal l As DataRow, ByVal balance As Decimal) As Collection.OrderDetails.VoucherRow
        ' DueOn is the voucher date, so OverDue counts days since the order.
        Dim row As New Collection.OrderDetails.VoucherRow With {.OrderNo = l("VoucherNumber").ToString(), .VoucherDate = CDate(l("VoucherDate")), .DueOn = CDate(l("VoucherDate")), .PartyName = l("PartyName").ToString(),
            .StockItemID = l("StockItemsID").ToString(), .StockItemName = l("ItemName").ToString(), .OrderQty = CDec(l("Quantity")), .Rate = CDec(l("Rate")), .BalancedQty = balance}
        ' For example, a balance of 3 at a rate of 12.345 gives 37.035, which Math.Round rounds to
        ' even as 37.04.
        row.Amount = Math.Round(balance * row.Rate, 2)
        ' Only rows with a positive balance get an OverDue figure, floored at 0 for future-dated
        ' vouchers. CInt rounds any fraction of a day.
        If balance > 0 Then row.OverDue = Math.Max(0, CInt((Today - row.DueOn).TotalDays))
        Return row
    End Function
#End Region

#Region "Dispose"
    Private disposedValue As Boolean = False ' To detect redundant calls

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' The disposedValue flag makes repeat calls do nothing, and SuppressFinalize skips
    ''' finalization once disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
