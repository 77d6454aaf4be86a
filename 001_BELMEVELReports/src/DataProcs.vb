''' <summary>
''' Runs the report stored procedures of the open company's database.
''' </summary>
Public Module DataProcs

    ''' <summary>
    ''' The result sets of stored procedure procName. Each entry of procParams is "@name=value", or
    ''' a bare "@name" for a switch that is on (1); entries left Nothing are skipped.
    ''' </summary>
    Public Function GetDataSetRPT(ByVal procName As String, ByVal procParams() As String) As DataSet
        Dim ds As New DataSet
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            Using cmd As New SqlClient.SqlCommand(procName, cn)
                cmd.CommandType = CommandType.StoredProcedure
                For Each p As String In procParams
                    If String.IsNullOrEmpty(p) Then Continue For
                    Dim eq As Integer = p.IndexOf("="c)
                    If eq < 0 Then
                        cmd.Parameters.AddWithValue(p, 1)
                    Else
                        cmd.Parameters.AddWithValue(p.Substring(0, eq), p.Substring(eq + 1))
                    End If
                Next
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
            End Using
        End Using
        Return ds
    End Function

End Module
