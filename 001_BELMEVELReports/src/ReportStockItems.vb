''' <summary>
''' The stock items the reports list, as a recordset: field 0 the ID, field 1 the name.
''' </summary>
Public Module ReportStockItems
    ''' <summary>The stock items by name (sorted when sorted).</summary>
    Public Function GetStockItemsForReports(ByVal sorted As Boolean) As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT ID, Name FROM tblStockItem" & If(sorted, " ORDER BY Name", ""), BELMEVELConnection.belmevelDBconn)
        Return rs
    End Function
End Module
