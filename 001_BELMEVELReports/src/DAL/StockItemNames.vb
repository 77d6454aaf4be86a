Imports System.Data.SqlClient

Namespace Global.BELMEVEL.DAL
    ''' <summary>
    ''' Stock item names of a company database for the reports' lists.
    ''' </summary>
    Public Module StockItemNames
        ''' <summary>
        ''' The stock items of the database named db (none locked); result is the number of
        ''' items.
        ''' </summary>
        Public Function FetchStockItemNameTable(ByVal db As String, ByRef result As Integer) As BELMEVEL.Reports.DS_DrugMaster
            Dim ds As New BELMEVEL.Reports.DS_DrugMaster
            Using da As New SqlDataAdapter("SELECT ID AS StockItemID, Name AS StockItemName, 0 AS IsLock FROM tblStockItem ORDER BY Name", SqlClientConnectionString(db))
                result = da.Fill(ds.tblStockItemName)
            End Using
            Return ds
        End Function
    End Module
End Namespace
