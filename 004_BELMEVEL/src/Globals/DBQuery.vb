''' <summary>
''' Runs statements on the current company database and reports success as a result code
''' (Constants.CStrS / Constants.CStrE), keeping the last DataSet in Data and the last error in
''' Errstr (mDBQ).
''' </summary>
Public Class DBQuery
    Public Data As DataSet
    Public Errstr As String

    ''' <summary>
    ''' Rows whose stock valuation was invalidated: row ID, guid, stock item ID, godown ID and
    ''' batch name, in that order.
    ''' </summary>
    Public ReadOnly Property GetInvalidatedStockValuation() As String
        Get
            Return "SELECT ID, RowGUID, StockItemID, GodownID, BatchName FROM StockValuationInvalidation WHERE InvalidationFlag = 1"
        End Get
    End Property

    Public Function ExecuteDataSet(ByVal sql As String) As String
        Try
            Data = New DataSet
            Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
                Using da As New SqlClient.SqlDataAdapter(sql, cn)
                    da.Fill(Data)
                End Using
            End Using
            Return Constants.CStrS
        Catch ex As Exception
            Errstr = ex.Message
            Return Constants.CStrE
        End Try
    End Function

    Public Function ExecuteNonQuery(ByVal sql As String) As String
        Return Execute(sql)
    End Function

    ''' <summary>
    ''' Sets the invalidation flag of one row (identified by ID and guid).
    ''' </summary>
    Public Function UpdateInvalidatedStockValuation(ByVal rowID As Integer, ByVal guid As String, ByVal flag As Integer) As String
        Return Execute("UPDATE StockValuationInvalidation SET InvalidationFlag = @p0 WHERE ID = @p1 AND RowGUID = @p2", flag, rowID, guid)
    End Function

    Private Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As String
        Try
            cDBMisc.ExecSQLQuery(sql, values)
            Return Constants.CStrS
        Catch ex As Exception
            Errstr = ex.Message
            Return Constants.CStrE
        End Try
    End Function
End Class
