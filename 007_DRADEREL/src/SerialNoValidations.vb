' Checks serial numbers on a voucher's allocations, both for repeats and for named stock items
' that need serials but have none. HasDuplicateSerialNos works on the in-memory allocation lists,
' and ContainsSerialNos works on rows already in the database. Every method builds a key from the
' stock item name followed by the serial name and stores it in the shared dict, which each call
' replaces at its start, so its contents only reflect the latest call. The inventory in-memory
' check reports problems by throwing ApplicationException, while the other three report through
' their Boolean result.
Imports BELMEVEL

Public Class SerialNoValidations
    ''' <summary>
    ''' Keys are StockItemName &amp; serial name with no separator, so item Bolt with serial 12
    ''' gives Bolt12. Values are always Nothing; only the keys matter.
    ''' </summary>
    Private Shared dict As Dictionary(Of String, String)

    ''' <summary>
    ''' Each allocation takes the first matching branch: batch allocations, then measurement-unit
    ''' serials, then a named stock item with no serials, then the allocation's own serials.
    ''' Failures throw ApplicationException. Result is never changed, so a normal return is False.
    ''' </summary>
    Public Shared Function HasDuplicateSerialNos(ByVal IAL As InventoryAllocations, ByVal VoucherTypeAbbr As String) As Boolean
        Dim SerialNos As List(Of BELMEVEL.ISerialNumber) = Nothing
        Dim StockItemName As String = Nothing
        Dim SDID As Integer = 0
        Dim Qty As Decimal = 0
        Dim Alloc As BELMEVEL.IInventoryAllocation
        dict = New Dictionary(Of String, String)
        Dim Result As Boolean = False
        For Each Alloc In IAL.Records
            If Alloc.BatchAllocations.Count > 0 Then
                Alloc.ToStockItem()
                ' Qty adds up Quantity across consecutive allocations with the same StockDetailID
                ' and restarts when the ID changes. With IDs 7, 7, 9 and quantities 2, 3, 4, Qty
                ' is 5 after the second allocation and 4 after the third.
                If SDID = 0 OrElse SDID <> Alloc.StockDetailID Then
                    Qty = 0
                    SDID = Alloc.StockDetailID
                End If
                Qty += Alloc.Quantity
                ' An allocation's quantity must equal the batch total from GetQuantity. Quantity 5
                ' against batches of 3 and 2 passes; 5 against 3 and 1 throws.
                If Alloc.Quantity <> Alloc.BatchAllocations.GetQuantity Then Throw New ApplicationException("Mismatch between total Inventory Quantity and its total Batch Quantities")
                For Each Batch As BELMEVEL.IBatchAllocation In Alloc.BatchAllocations
                    If Not Batch.SerialNos Is Nothing AndAlso Batch.SerialNos.Count > 0 Then
                        ' A batch that carries serials needs exactly one serial per unit, so a
                        ' batch of quantity 3 with 2 serials throws.
                        If Batch.SerialNos.Count <> Batch.Quantity Then Throw New ApplicationException("Serial Numbers cannot be entered for Zero Quantity")
                        SerialNos = Batch.SerialNos
                        If SerialNos.Count = 0 Then Throw New ApplicationException("More Serial Numbers are to be entered for Item " & Alloc.StockItemName)
                        StockItemName = Alloc.StockItemName
                        For Each sno As BELMEVEL.ISerialNumber In SerialNos
                            ' For mfgout the same key may repeat. Writing through the indexer
                            ' rather than Add means a repeated key is overwritten instead of
                            ' raising an exception.
                            If VoucherTypeAbbr <> "mfgout" AndAlso dict.ContainsKey(StockItemName & sno.Name) Then
                                Throw New ApplicationException("Cannot enter Duplicate Serial Nos for the same item on the same Invoice")
                            Else
                                dict(StockItemName & sno.Name) = Nothing
                            End If
                        Next
                    End If
                Next
            ElseIf Not Alloc.MeasurementUnit Is Nothing AndAlso Not Alloc.MeasurementUnit.SerialNos Is Nothing AndAlso Alloc.MeasurementUnit.SerialNos.Count > 0 Then
                ' Measurement-unit serials must match the allocation quantity one for one, so
                ' quantity 4 needs exactly 4 serials.
                If Alloc.Quantity <> Alloc.MeasurementUnit.SerialNos.Count Then Throw New ApplicationException("Mismatch between Item Quantity and Number of serialnos entered for Measurement " & Alloc.MeasurementUnit.Name)
                SerialNos = Alloc.MeasurementUnit.SerialNos
                If SerialNos.Count = 0 Then Throw New ApplicationException("More Serial Numbers are to be entered for Item " & Alloc.StockItemName)
                StockItemName = Alloc.StockItemName
                For Each sno As BELMEVEL.ISerialNumber In SerialNos
                    If VoucherTypeAbbr <> "mfgout" AndAlso dict.ContainsKey(StockItemName & sno.Name) Then
                        Throw New ApplicationException("Cannot enter Duplicate Serial Nos for the same item on the same Invoice")
                    Else
                        dict(StockItemName & sno.Name) = Nothing
                    End If
                Next
            ElseIf Not Alloc.KeepNoStock AndAlso BELMEVELGlobal.IsStockItemNamed(Alloc.StockItemName) AndAlso (Alloc.SerialNos Is Nothing OrElse Alloc.SerialNos.Count = 0) Then
                ' Reached only without batch allocations or measurement serials. A named stock
                ' item that keeps stock and has no serials of its own is rejected.
                Throw New ApplicationException("More Serial Numbers are to be entered for Item " & Alloc.StockItemName)
            ElseIf Not Alloc.SerialNos Is Nothing AndAlso Alloc.SerialNos.Count > 0 Then
                ' The allocation's own serials are checked for repeats only for these eight
                ' abbreviations. For any other voucher type they pass without a check.
                If VoucherTypeAbbr = "pi" OrElse VoucherTypeAbbr = "cs" OrElse VoucherTypeAbbr = "sl" OrElse VoucherTypeAbbr = "up" _
                OrElse VoucherTypeAbbr = "logins" OrElse VoucherTypeAbbr = "mfgout" OrElse VoucherTypeAbbr = "logdnote" OrElse VoucherTypeAbbr = "lapinv" Then
                    StockItemName = Alloc.StockItemName
                    For Each sno As BELMEVEL.ISerialNumber In Alloc.SerialNos
                        If VoucherTypeAbbr <> "mfgout" AndAlso dict.ContainsKey(StockItemName & sno.Name) Then
                            Throw New ApplicationException("Cannot enter Duplicate Serial Nos for the same item on the same Invoice")
                        Else
                            dict(StockItemName & sno.Name) = Nothing
                        End If
                    Next
                End If
            ElseIf Not Alloc.BatchAllocations Is Nothing AndAlso Alloc.BatchAllocations.Count > 0 Then
                If BELMEVELGlobal.IsStockItemNamed(Alloc.StockItemName) AndAlso (Alloc.SerialNos Is Nothing OrElse Alloc.SerialNos.Count = 0) Then
                    Throw New ApplicationException("More Serial Numbers are to be entered for Item " & Alloc.StockItemName)
                End If
            End If
        Next
        Return Result
    End Function
    ''' <summary>
    ''' Unlike the inventory overload, this never throws on a repeat. It keeps scanning and returns
    ''' True if any key appears twice. Each record's SerialNos must not be Nothing, because Count is
    ''' read without a check.
    ''' </summary>
    Public Shared Function HasDuplicateSerialNos(ByVal AAL As AccountingAllocations) As Boolean
        Dim SerialNos As List(Of BELMEVEL.ISerialNumber) = Nothing
        Dim StockItemName As String = Nothing
        Dim Alloc As BELMEVEL.IAccountingAllocation
        dict = New Dictionary(Of String, String)
        Dim Result As Boolean = False
        For Each Alloc In AAL.Records
            If Alloc.SerialNos.Count > 0 Then
                SerialNos = Alloc.SerialNos
                StockItemName = Alloc.StockItemName
                For Each sno As BELMEVEL.ISerialNumber In SerialNos
                    ' Two records for Bolt that both carry serial 12 produce Bolt12 twice, so
                    ' Result becomes True at the second one.
                    If dict.ContainsKey(StockItemName & sno.Name) Then
                        Result = True
                    Else
                        dict.Add(StockItemName & sno.Name, Nothing)
                    End If
                Next
            End If
        Next
        Return Result
    End Function
    ''' <summary>
    ''' Returns True, meaning nothing wrong, when IAL is Nothing or empty, or when the type is one
    ''' of the eight listed abbreviations. Otherwise it queries the saved rows and returns False at
    ''' the first missing or repeated serial.
    ''' </summary>
    Public Shared Function ContainsSerialNos(ByVal IAL As BELMEVEL.IInventoryAllocations, ByVal VouchersID As Integer, ByVal VoucherTypeAbbr As String, Optional ByVal IsMfgJrnl As Boolean = False) As Boolean
        If IAL Is Nothing OrElse IAL.Records.Count = 0 OrElse VoucherTypeAbbr = "pi" OrElse VoucherTypeAbbr = "cs" OrElse VoucherTypeAbbr = "sl" OrElse VoucherTypeAbbr = "up" _
            OrElse VoucherTypeAbbr = "logins" OrElse VoucherTypeAbbr = "mfgout" OrElse VoucherTypeAbbr = "logdnote" OrElse VoucherTypeAbbr = "lapinv" Then
            Return True
        End If
        dict = New Dictionary(Of String, String)
        ' Runs IAL.GetSQL, with VoucherTypesID=121 appended for mfg, followed by a SELECT that
        ' lists each allocation row with one serial. COALESCE takes the batch serial before the
        ' measurement serial. For an mfg manufacturing journal the batch serials come from
        ' mfgserialnumbers.serialnumber; otherwise they come from batchserialnumbers.Name.
        BELMEVEL.ExecQuery.ExecuteDataSet(IAL.GetSQL() & IIf(VoucherTypeAbbr = "mfg", " AND VoucherTypesID=121", "") & "SELECT NewStockDetailID, Quantity, KeepNoStock, StockItems.Name AS StockItemName, COALESCE(SerialNumber, MeasurementSerialNumber) AS SerialNumber FROM InventoryAllocations INNER JOIN StockItems ON StockItems.ID=InventoryAllocations.StockItemsID LEFT JOIN(SELECT COALESCE(Name, VoucherTypesAbbr) AS VTAbbr, Vouchers.VouchersID FROM Vouchers INNER JOIN VoucherTypes ON Vouchers.VoucherTypesID = VoucherTypes.VoucherTypesID LEFT JOIN DRADEREL.FixedVT ON FixedVT.VoucherType = VoucherTypes.VoucherTypesID) V On InventoryAllocations.VouchersID = V.VouchersID LEFT JOIN (SELECT InventoryAllocationsID, " & IIf(IsMfgJrnl AndAlso VoucherTypeAbbr = "mfg", "serialnumber", "Name") & " AS SerialNumber FROM " & IIf(IsMfgJrnl AndAlso VoucherTypeAbbr = "mfg", "mfgserialnumbers", "batchserialnumbers") & ") BSN ON InventoryAllocations.InventoryAllocationsID = BSN.InventoryAllocationsID LEFT JOIN (SELECT InventoryAllocationsID, ParentID, " & IIf(VoucherTypeAbbr = "mfgout", "serialnumber", "Name") & " AS MeasurementSerialNumber FROM " & IIf(VoucherTypeAbbr = "mfgout", "mfgserialnumbers", "BatchSerialNumbers") & ") MSN ON InventoryAllocations.InventoryAllocationsID = MSN.ParentID WHERE Vouchers.VouchersID=" & VouchersID)
        Dim Quantity As Decimal = 0.00
        Dim NewStockDetailID As Integer = 0
        Dim StockItemName As String = ""
        Dim Result As Boolean = True
        Dim Reader As ExecQuery = New ExecQuery()
        While Reader.Read()
            ' The stored NewStockDetailID starts at 0 and is updated only after this comparison,
            ' so Quantity restarts whenever a row's ID differs from the previous row's.
            If NewStockDetailID <> CInt(Reader.GetValue("NewStockDetailID")) Then
                Quantity = 0
            End If
            Quantity += CDec(Reader.GetValue("Quantity"))
            StockItemName = Reader.GetString("StockItemName")
            NewStockDetailID = CInt(Reader.GetValue("NewStockDetailID"))
            ' A NULL serial fails only for a named stock item that keeps stock. The loop exits at
            ' the first False, so Result is still True whenever this test runs.
            If Result AndAlso IsDBNull(Reader.GetValue("SerialNumber")) AndAlso BELMEVELGlobal.IsStockItemNamed(StockItemName) AndAlso Not CBool(Reader.GetValue("KeepNoStock")) Then
                Result = False
                Exit While
            ElseIf Not IsDBNull(Reader.GetValue("SerialNumber")) Then
                ' Rows for Bolt with serials 12, 13 and 12 stop the loop at the third row with
                ' False.
                If dict.ContainsKey(StockItemName & Reader.GetString("SerialNumber")) Then
                    Result = False
                    Exit While
                Else
                    dict.Add(StockItemName & Reader.GetString("SerialNumber"), Nothing)
                End If
            End If
        End While
        Reader.Close()
        Return Result
    End Function
    ''' <summary>
    ''' This is the opposite gate to the inventory overload. It returns True unless the type is one
    ''' of the eight abbreviations, and only for those does it query the database.
    ''' </summary>
    Public Shared Function ContainsSerialNos(ByVal AAL As BELMEVEL.IAccountingAllocations, ByVal VouchersID As Integer, ByVal VoucherTypeAbbr As String) As Boolean
        If AAL Is Nothing OrElse AAL.Records.Count = 0 OrElse Not (VoucherTypeAbbr = "pi" OrElse VoucherTypeAbbr = "cs" OrElse VoucherTypeAbbr = "sl" OrElse VoucherTypeAbbr = "up" _
            OrElse VoucherTypeAbbr = "logins" OrElse VoucherTypeAbbr = "mfgout" OrElse VoucherTypeAbbr = "logdnote" OrElse VoucherTypeAbbr = "lapinv") Then
            Return True
        End If
        dict = New Dictionary(Of String, String)
        ' The WHERE clause keeps only rows with a batch serial name, so each row read has a
        ' SerialNumber to build a key from.
        BELMEVEL.ExecQuery.ExecuteDataSet(AAL.GetSQL() & "SELECT NewStockDetailID, StockItems.Name AS StockItemName, SerialNumber FROM AccountingAllocations INNER JOIN StockItems ON StockItems.ID=AccountingAllocations.StockItemsID LEFT JOIN BatchAllocations ON BatchAllocations.AccountingAllocationsID = AccountingAllocations.AccountingAllocationsID LEFT JOIN BatchSerialNumbers ON BatchSerialNumbers.BatchAllocationsID = BatchAllocations.BatchAllocationsID LEFT JOIN(SELECT COALESCE(Name, VoucherTypesAbbr) AS VTAbbr, Vouchers.VouchersID FROM Vouchers INNER JOIN VoucherTypes ON Vouchers.VoucherTypesID = VoucherTypes.VoucherTypesID LEFT JOIN DRADEREL.FixedVT ON FixedVT.VoucherType = VoucherTypes.VoucherTypesID) V ON AccountingAllocations.VouchersID = V.VouchersID WHERE Batchserialnumbers.Name IS NOT NULL AND Vouchers.VouchersID=" & VouchersID)
        Dim StockItemName As String = ""
        Dim Result As Boolean = True
        Dim Reader As ExecQuery = New ExecQuery()
        While Reader.Read()
            StockItemName = Reader.GetString("StockItemName")
            If dict.ContainsKey(StockItemName & Reader.GetString("SerialNumber")) Then
                Result = False
                Exit While
            Else
                dict.Add(StockItemName & Reader.GetString("SerialNumber"), Nothing)
            End If
        End While
        Reader.Close()
        Return Result
    End Function
End Class
