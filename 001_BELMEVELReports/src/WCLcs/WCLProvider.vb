Namespace Global.WCLcs
    ''' <summary>
    ''' Named lists of the company database as recordsets. A key is "KIND:LIST:WHAT|id|"; the
    ''' recordset's field idField holds each entry's ID and valueField its text.
    ''' </summary>
    Public NotInheritable Class WCLProvider
        ''' <summary>
        ''' The list the key names: "STOCKITEM:LIST:SERIALNUMBER|id|" gives the serial numbers
        ''' of stock item id (the names its voucher lines keep under their batch lines, each name its own ID, as the
        ''' reports' options take a serial number by name). Any other key gives Nothing.
        ''' </summary>
        Public Shared Function GetList(ByVal key As String, ByVal idField As Integer, ByVal valueField As Integer) As ADODB.Recordset
            Dim parts() As String = key.Split("|"c)
            If parts(0) <> "STOCKITEM:LIST:SERIALNUMBER" OrElse parts.Length < 2 OrElse Not IsNumeric(parts(1)) Then Return Nothing
            Dim rs As New ADODB.Recordset
            rs.Open("SELECT DISTINCT bs.Name AS ID, bs.Name FROM BatchSerialNumbers bs INNER JOIN BatchAllocations b ON b.BatchAllocationsID = bs.BatchAllocationsID INNER JOIN InventoryAllocation ia ON ia.VouchersID = b.VouchersID AND ia.LedgerID = b.LedgerID AND ia.ID = b.InventoryID WHERE ia.StockItemsID = " & CInt(parts(1)) & " ORDER BY bs.Name", BELMEVEL.BELMEVELConnection.belmevelDBconn)
            Return rs
        End Function
    End Class
End Namespace
