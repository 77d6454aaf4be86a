''' <summary>
''' Queries on the current company database (cDBMisc). Values given after the SQL fill its
''' parameters @p0, @p1, ... in order.
''' </summary>
Public Class DBMisc

    Private Shared Function NewCommand(ByVal cn As SqlClient.SqlConnection, ByVal sql As String, ByVal values() As Object) As SqlClient.SqlCommand
        Dim cmd As New SqlClient.SqlCommand(sql, cn)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, ParamValue(values(i)))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' The value a parameter carries: Nothing, and a date left at Nothing (Date.MinValue), are NULL.
    ''' </summary>
    Friend Shared Function ParamValue(ByVal value As Object) As Object
        If value Is Nothing OrElse (TypeOf value Is Date AndAlso CDate(value) = Date.MinValue) Then Return DBNull.Value
        Return value
    End Function

    Public Function GetDataTableSQL(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            Using da As New SqlClient.SqlDataAdapter(NewCommand(cn, sql, values))
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' The first column of the first row, or Nothing when there is no row.
    ''' </summary>
    Public Function ExecuteQueryReturnField(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            cn.Open()
            Return NewCommand(cn, sql, values).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' The rows of the query kept in sqlFile, a file of the program's SQL library (its path taken
    ''' from the program's folder), with values as its parameters.
    ''' </summary>
    Public Function GetData(ByVal sqlFile As String, ByVal ParamArray values() As Object) As DataTable
        Return GetDataTableSQL(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sqlFile)), values)
    End Function

    Public Function ExecSQLQuery(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            cn.Open()
            Return NewCommand(cn, sql, values).ExecuteNonQuery()
        End Using
    End Function
End Class
