''' <summary>The logged-in company's database, as the screens that fill data sets reach it.</summary>
Public Class Login

    ''' <summary>
    ''' An adapter whose select command is sql on the open company's database (parameters are
    ''' added by the caller); Fill opens and closes the connection itself.
    ''' </summary>
    Public Shared Function GetSqlDataAdapter(ByVal sql As String) As SqlClient.SqlDataAdapter
        Return New SqlClient.SqlDataAdapter(sql, New SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())))
    End Function
End Class
