''' <summary>Runs the flow reports' queries and procedures on the open company's database.</summary>
Public Module DBSql
    ''' <summary>The values as a list for an SQL IN (...): "1,2", or "'a','b'" when quote.</summary>
    Public Function GetList(ByVal values As Object, ByVal quote As Boolean) As String
        Dim items As New List(Of String)
        For Each v As Object In CType(values, IEnumerable)
            Dim s As String = CStr(v)
            items.Add(If(quote, "'" & s.Replace("'", "''") & "'", s))
        Next
        Return String.Join(",", items)
    End Function

    ''' <summary>The rows of sql as a recordset on the company connection.</summary>
    Public Function GetResultRecordset(ByVal sql As String) As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        rs.Open(sql, gMainConn)
        Return rs
    End Function

    ''' <summary>The tables the stored procedure returns, given the parameter (none when Nothing).</summary>
    Public Function ExecuteSP(ByVal procedure As String, ByVal parameter As ADODB.Parameter) As DataSet
        Dim ds As New DataSet
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            Using cmd As New SqlClient.SqlCommand(procedure, cn)
                cmd.CommandType = CommandType.StoredProcedure
                If parameter IsNot Nothing Then cmd.Parameters.AddWithValue(If(parameter.Name.StartsWith("@"), parameter.Name, "@" & parameter.Name), If(parameter.Value, DBNull.Value))
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
            End Using
        End Using
        Return ds
    End Function
End Module
