Imports System.Data.SqlClient

Namespace DataAccess

    ''' <summary>Writes of the leave and loan registers on the company database open now.</summary>
    Public Class DataAccessLayer

        ''' <summary>Runs an INSERT, UPDATE or DELETE and gives the rows it touched.</summary>
        Public Function addUpdateDel(ByVal sql As String) As Integer
            Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())), cmd As New SqlCommand(sql, cn)
                cn.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

    End Class

End Namespace
