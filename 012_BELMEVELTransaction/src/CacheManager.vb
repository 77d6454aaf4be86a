Namespace Global.BELMEVEL.Cache
    ''' <summary>
    ''' In-memory cache of the voucher screens: values kept by key until removed, and query
    ''' results kept by their SQL text (the table named tableName when given).
    ''' </summary>
    Public Class CacheManager

        Private Shared ReadOnly _instance As New CacheManager
        Private Shared ReadOnly _tables As New Dictionary(Of String, DataTable)
        Private ReadOnly _items As New Dictionary(Of String, Object)

        ''' <summary>The one cache the screens share.</summary>
        Public Shared ReadOnly Property Instance() As CacheManager
            Get
                Return _instance
            End Get
        End Property

        ''' <summary>The value kept under key; made by create and kept when there is none yet.</summary>
        Public Function GetOrAddExisting(Of T)(ByVal key As String, ByVal create As Func(Of T)) As T
            SyncLock _items
                Dim value As Object = Nothing
                If _items.TryGetValue(key, value) Then Return CType(value, T)
                Dim made As T = create()
                _items(key) = made
                Return made
            End SyncLock
        End Function

        Public Sub RemoveByKey(ByVal key As String)
            SyncLock _items
                _items.Remove(key)
            End SyncLock
        End Sub

        ''' <summary>
        ''' The rows of the query, read from the company database the first time and from the cache
        ''' after; keyColumn (when given) becomes the table's primary key.
        ''' </summary>
        Public Shared Function GetCachedDataTableFromString(ByVal sql As String, Optional ByVal keyColumn As String = Nothing, Optional ByVal tableName As String = Nothing) As DataTable
            Dim dt As DataTable = Nothing
            SyncLock _tables
                If Not _tables.TryGetValue(sql, dt) Then
                    dt = New Global.BELMEVEL.DBMisc().GetDataTableSQL(sql)
                    If Not String.IsNullOrEmpty(tableName) Then dt.TableName = tableName
                    If Not String.IsNullOrEmpty(keyColumn) AndAlso dt.Columns.Contains(keyColumn) Then dt.PrimaryKey = New DataColumn() {dt.Columns(keyColumn)}
                    _tables(sql) = dt
                End If
            End SyncLock
            Return dt.Copy()
        End Function

        ''' <summary>Drops the cached query results whose SQL names the table (read again on next use).</summary>
        Public Shared Sub RemoveCachedTables(ByVal table As String)
            SyncLock _tables
                For Each sql As String In New List(Of String)(_tables.Keys)
                    If sql.IndexOf(table, StringComparison.OrdinalIgnoreCase) >= 0 Then _tables.Remove(sql)
                Next
            End SyncLock
        End Sub

    End Class
End Namespace
