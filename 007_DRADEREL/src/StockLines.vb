''' <summary>
''' The item lines of the vouchers that have no ledgers (stock, manufacturing and physical stock
''' journals): one InventoryAllocation row per line under ledger 0, its godown and batch in
''' BatchAllocations, as the accounting lines keep theirs.
''' </summary>
Friend Module StockLines

    ''' <summary>The save batch of the lines, numbered from 1 in their order.</summary>
    Friend Function GetSQL(ByVal vouchersID As Integer, ByVal lines As IEnumerable(Of InventoryAllocation)) As SqlBatch
        Dim sql As New SqlBatch
        Dim id As Integer = 0
        For Each ia As InventoryAllocation In lines
            id += 1
            ia.ID = id
            sql += SqlBatch.Format(DRADERELQueries.STOCKLINE, vouchersID, id, ia.StockItemID, ia.ActualQuantity, ia.Rate, ia.Amount, ia.IsDeemedPositive) + Environment.NewLine
            sql += CType(ia.List_BatchAllocations, BatchAllocations).GetSQLString(vouchersID, 0, id)
        Next
        Return sql
    End Function

    ''' <summary>The saved lines of the voucher, in order, with their item's name and their godown and batch lines (and the serial numbers of those).</summary>
    Friend Function Load(ByVal vouchersID As Integer) As List(Of InventoryAllocation)
        Dim key As New Dictionary(Of String, Object) From {{"@VouchersID", vouchersID}}
        Dim lines As New List(Of InventoryAllocation)
        Dim batches As DataRowCollection = TPLUSPLUS.DB.FillDataSet("SELECT * FROM BatchAllocations WHERE VouchersID = @VouchersID AND LedgerID = 0 ORDER BY BatchAllocationsID", key).Tables(0).Rows
        Dim serials As DataRowCollection = TPLUSPLUS.DB.FillDataSet("SELECT S.BatchAllocationsID, S.Name FROM BatchSerialNumbers S INNER JOIN BatchAllocations B ON S.BatchAllocationsID = B.BatchAllocationsID WHERE B.VouchersID = @VouchersID AND B.LedgerID = 0 ORDER BY S.BatchSerialNumbersID", key).Tables(0).Rows
        For Each r As DataRow In TPLUSPLUS.DB.FillDataSet("SELECT a.*, s.Name AS StockItemName FROM InventoryAllocation a LEFT JOIN tblStockItem s ON s.ID = a.StockItemsID WHERE a.VouchersID = @VouchersID AND a.LedgerID = 0 ORDER BY a.ID", key).Tables(0).Rows
            Dim ia As New InventoryAllocation With {.ID = CInt(r("ID")), .StockItemID = CInt(r("StockItemsID")), .StockItemName = Convert.ToString(r("StockItemName")), .ActualQuantity = CDec(r("Quantity")), .BilledQuantity = CDec(r("Quantity")), .Quantity = CDec(r("Quantity")), .Rate = CDec(r("Rate")), .Amount = CDec(r("Amount")), .IsDeemedPositive = Not IsDBNull(r("IsDeemedPositive")) AndAlso CBool(r("IsDeemedPositive"))}
            ia.StockItem = New StockItemInfo With {.ID = ia.StockItemID, .Name = ia.StockItemName}
            For Each b As DataRow In batches
                If CInt(b("InventoryID")) <> ia.ID Then Continue For
                Dim batch As New BatchAllocation With {.BatchName = Convert.ToString(b("BatchName")), .GodownName = Convert.ToString(b("GodownName")), .Quantity = CDec(b("Quantity")), .Rate = CDec(b("Rate")), .Amount = CDec(b("Amount")), .StockItemID = ia.StockItemID}
                For Each sn As DataRow In serials
                    If CInt(sn("BatchAllocationsID")) = CInt(b("BatchAllocationsID")) Then CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber(Convert.ToString(sn("Name"))))
                Next
                ia.List_BatchAllocations.Add(batch)
            Next
            If ia.List_BatchAllocations.Count > 0 Then ia.Godown = New GodownInfo With {.Name = ia.List_BatchAllocations(0).GodownName}
            lines.Add(ia)
        Next
        Return lines
    End Function
End Module
