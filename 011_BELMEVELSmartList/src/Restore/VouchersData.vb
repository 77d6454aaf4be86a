Imports System.Data.SqlClient

''' <summary>
''' The deleted vouchers kept for restoring (table TCHBU).
''' </summary>
Public NotInheritable Class VouchersData
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Marks the vouchers chosen in the table (Export ticked) for restoring; the number marked.
    ''' </summary>
    Public Shared Function InsertVouchers(ByVal dtUpdate As DataTable) As Integer
        Dim count As Integer = 0
        Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase()))
            cn.Open()
            For Each dr As DataRow In dtUpdate.Rows
                If dr.RowState = DataRowState.Deleted OrElse IsDBNull(dr("Export")) OrElse Not CBool(dr("Export")) Then Continue For
                Using cmd As New SqlCommand("UPDATE TCHBU SET Export = 1 WHERE ID = @ID", cn)
                    cmd.Parameters.AddWithValue("@ID", dr("ID"))
                    count += cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return count
    End Function
End Class
