Namespace Global.DordabexLib
    ''' <summary>
    ''' Stand-in for the DordabexLib data access module (an in-house library that is not here):
    ''' runs a query on the company database and keeps its result in _Data, as a recordset
    ''' (columns read by position) and as a table.
    ''' </summary>
    Public Module DAL
        Public Class QueryResult
            Public RecordSet As ADODB.Recordset
            Public DataTable As New DataTable
        End Class

        Public _Data As New QueryResult

        ''' <summary>The first column of the first row, or Nothing when the query returns no row.</summary>
        Public Function Select_Scalar_SQL(ByVal sql As String) As Object
            Load(sql)
            If _Data.DataTable.Rows.Count = 0 Then Return Nothing
            Return _Data.DataTable.Rows(0)(0)
        End Function

        ''' <summary>The number of rows of the query (0 when none); the rows are in _Data.DataTable.</summary>
        Public Function Select_Datatable_SQL(ByVal sql As String) As Integer
            Load(sql)
            Return _Data.DataTable.Rows.Count
        End Function

        Private Sub Load(ByVal sql As String)
            _Data = New QueryResult
            Using cn As New SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
                Using da As New SqlClient.SqlDataAdapter(sql, cn)
                    da.Fill(_Data.DataTable)
                End Using
            End Using
            _Data.RecordSet = New ADODB.Recordset
            _Data.RecordSet.Open(sql, BELMEVEL.GetDestinationProvider() & BELMEVEL.CompanyDatabaseName(BELMEVEL.GetDatabase()))
        End Sub
    End Module
End Namespace
