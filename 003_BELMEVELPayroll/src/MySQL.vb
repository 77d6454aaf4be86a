Imports System.Data.SqlClient

''' <summary>
''' The query helpers the employee list screen runs its SQL with, over the company database
''' connection.
''' </summary>
Public Module MySQL
    ''' <summary>The first column of the first row of sql's result (Nothing without rows or for NULL). Guess:
    ''' the last argument asked for a connection kept open; each call opens its own.</summary>
    Public Function Execute_Scalar(ByVal sql As String, ByVal connectionString As String, ByVal keepOpen As Boolean) As Object
        Using cn As New SqlConnection(connectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Dim value As Object = cmd.ExecuteScalar()
            Return If(IsDBNull(value), Nothing, value)
        End Using
    End Function

    ''' <summary>The rows of sql's result.</summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return New BELMEVEL.DBMisc().GetDataTableSQL(sql)
    End Function
End Module
