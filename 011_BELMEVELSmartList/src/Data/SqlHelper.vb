Imports System.Data.SqlClient

''' <summary>
''' Runs a command on a SQL Server database and returns its results.
''' </summary>
Public NotInheritable Class SqlHelper
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The result sets of the command (text or stored procedure), with the given parameters.
    ''' </summary>
    Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray parameters As QueryParameter()) As DataSet
        Using cn As New SqlConnection(connectionString), cmd As New SqlCommand(commandText, cn), da As New SqlDataAdapter(cmd)
            cmd.CommandType = commandType
            For Each p In parameters
                cmd.Parameters.Add(New SqlParameter(p.Name, If(p.Value, DBNull.Value)) With {.DbType = p.DbType})
            Next
            Dim ds As New DataSet
            da.Fill(ds)
            Return ds
        End Using
    End Function
End Class
