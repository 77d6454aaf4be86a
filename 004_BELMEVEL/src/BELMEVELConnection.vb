''' <summary>
''' The open company's database for the screens that query it directly: an ADO connection
''' (belmevelDBconn, opened on first use) and a query returning its rows as a DataTable.
''' </summary>
Public Class BELMEVELConnection

    Private Shared _connection As ADODB.Connection
    Private Shared _database As String

    ''' <summary>The ADO connection to the open company's database, opened when first asked for (again when another company is open).</summary>
    Public Shared ReadOnly Property belmevelDBconn() As ADODB.Connection
        Get
            If _connection Is Nothing OrElse _connection.State = ADODB.ObjectStateEnum.adStateClosed OrElse _database <> GetDatabase() Then
                _database = GetDatabase()
                _connection = New ADODB.Connection
                _connection.Open(gCon.GetDestinationProvider & _database)
            End If
            Return _connection
        End Get
    End Property

    ''' <summary>Whether serial numbers are kept per stock item (the serial number reports then list an item's numbers).</summary>
    Public Shared Property BperStockItem As Boolean = True
    ''' <summary>The ID of the user logged in to the open company.</summary>
    Public Shared ReadOnly Property BELMEVELUserID() As Integer
        Get
            Return gUser.UserID
        End Get
    End Property
    ''' <summary>The ID of the user logged in.</summary>
    Public Shared Function GetUserId() As Integer
        Return gUser.UserID
    End Function

    ''' <summary>The rows of a query on the open company's database.</summary>
    Public Shared Function SQLExecuteDataTable(ByVal sql As String) As DataTable
        Return New DBMisc().GetDataTableSQL(sql)
    End Function

    ''' <summary>Fills table (made when Nothing) with the rows of the query, in place of its rows.</summary>
    Public Shared Sub FillDataTable(ByVal sql As String, ByRef table As DataTable)
        If table Is Nothing Then table = New DataTable
        table.Clear()
        table.Merge(SQLExecuteDataTable(sql), False, MissingSchemaAction.Add)
    End Sub

    ''' <summary>The stock item of tblItems with the ID; Nothing when there is none.</summary>
    Public Shared Function GetItemOnID(ByVal itemID As Integer) As DRADEREL.Item
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT ItemID, ItemCode, Itemname, StockGroupID FROM tblItems WHERE ItemID = @p0", itemID)
        If dt.Rows.Count = 0 Then Return Nothing
        Dim r As DataRow = dt.Rows(0)
        Return New DRADEREL.Item With {.ItemID = CInt(r("ItemID")), .ItemCode = r("ItemCode").ToString(), .ItemName = r("Itemname").ToString(), .StockGroupID = If(IsDBNull(r("StockGroupID")), 0, CInt(r("StockGroupID")))}
    End Function

End Class
