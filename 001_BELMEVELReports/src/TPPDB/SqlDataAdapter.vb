Namespace Global.TPPDB.DAL
    ''' <summary>Fills DataSet tables from a TPPDB.DAL.SqlCommand on the open company's database.</summary>
    Public Class SqlDataAdapter
        Private ReadOnly mCommand As SqlCommand

        Public Sub New(ByVal command As SqlCommand)
            mCommand = command
        End Sub

        ''' <summary>Runs the command and puts its rows into ds's table tableName; returns the row count.</summary>
        Public Function Fill(ByVal ds As DataSet, ByVal tableName As String) As Integer
            Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
                Using da As New SqlClient.SqlDataAdapter(mCommand.CommandText, cn)
                    Return da.Fill(ds, tableName)
                End Using
            End Using
        End Function
    End Class
End Namespace
