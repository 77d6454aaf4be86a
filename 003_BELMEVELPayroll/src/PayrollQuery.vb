Imports System.Data.SqlClient

''' <summary>
''' Runs the payroll ledger and grade SQL on the company database, values as parameters.
''' </summary>
Friend Module PayrollQuery
    ''' <summary>The rows of sql; values gives @P0, @P1... in order (Nothing as NULL).</summary>
    Friend Function Table(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim result As New DataTable()
        Using da As New SqlDataAdapter(sql, BELMEVEL.Constants.strConn)
            For i As Integer = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@P" & i, If(values(i), DBNull.Value))
            Next
            da.Fill(result)
        End Using
        Return result
    End Function

    ''' <summary>The rows of sql as the one table of a data set (a report's data).</summary>
    Friend Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As DataSet
        Dim ds As New DataSet()
        ds.Tables.Add(Table(sql, values))
        Return ds
    End Function

    ''' <summary>Runs sql and gives its first value (Nothing without rows).</summary>
    Friend Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cn As New SqlConnection(BELMEVEL.Constants.strConn), cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@P" & i, If(values(i), DBNull.Value))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
