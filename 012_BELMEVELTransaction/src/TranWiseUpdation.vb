''' <summary>
''' Runs the stored procedures that change the open company's transactions (delete a held bill, ...).
''' </summary>
Public Class TranWiseUpdation

    ''' <summary>
    ''' Runs the stored procedure procedureName with the given parameters (their names and
    ''' values); returns the number of rows it changed.
    ''' </summary>
    Public Function UpdateTransaction(ByVal procedureName As String, ByVal parameters() As IDbDataParameter) As Integer
        Using cn As New SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
            Using cmd As New SqlClient.SqlCommand(procedureName, cn)
                cmd.CommandType = CommandType.StoredProcedure
                For Each p As IDbDataParameter In parameters
                    cmd.Parameters.AddWithValue(p.ParameterName, If(p.Value, DBNull.Value))
                Next
                cn.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function
End Class
