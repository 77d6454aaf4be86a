Imports System.Data.SqlClient

Namespace BusinessLayer

    ''' <summary>
    ''' Reads of the payroll summaries (attendance, leave, over-time) on the company database open
    ''' now: OpenConnection opens it, GetTable fills a table named after the payroll table with the
    ''' rows of a query, GetDataTable the same without a name.
    ''' </summary>
    Public Class PayrollDBLayer

        Private mConnection As SqlConnection

        Public Sub OpenConnection()
            If mConnection Is Nothing Then mConnection = New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
            If mConnection.State <> ConnectionState.Open Then mConnection.Open()
        End Sub

        Public Function GetTable(ByVal tableName As String, ByVal sql As String) As DataTable
            Dim table As New DataTable(tableName)
            Using da As New SqlDataAdapter(sql, mConnection)
                da.Fill(table)
            End Using
            Return table
        End Function

        Public Function GetDataTable(ByVal sql As String) As DataTable
            Return GetTable(String.Empty, sql)
        End Function

    End Class

End Namespace
