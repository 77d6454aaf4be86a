Imports System.Data.SqlClient

Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' The company database as the list windows query it, and the options for showing fetched
    ''' data.
    ''' </summary>
    Public Class AppConnection
        Public ReadOnly Property FetchOptions As FetchOptions = New FetchOptions

        ''' <summary>
        ''' The rows the query returns.
        ''' </summary>
        Public Function SQLExecuteDataset(ByVal sql As String) As DataTable
            Dim dt As New DataTable
            Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase())), da As New SqlDataAdapter(sql, cn)
                da.Fill(dt)
            End Using
            Return dt
        End Function
    End Class
End Namespace
