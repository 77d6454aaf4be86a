''' <summary>
''' Deletes of voucher class records, run inside the open master transaction (MasterTransaction)
''' or, without one, on a connection of their own. Values go in as parameters.
''' </summary>
Public NotInheritable Class SQLFactory

    Private Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim cn As SqlClient.SqlConnection = MasterTransaction.Connection
        Dim own As Boolean = cn Is Nothing
        If own Then
            cn = New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            cn.Open()
        End If
        Try
            Using cmd As New SqlClient.SqlCommand(sql, cn, MasterTransaction.Transaction)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        Finally
            If own Then cn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes the classes of the voucher type with this key and returns the SQL it ran; "" when
    ''' the type has no key yet (nothing to delete).
    ''' </summary>
    Public Shared Function DeleteVoucherClass(ByVal vTypeID As Integer) As String
        If vTypeID <= 0 Then Return ""
        Const sql As String = "DELETE FROM VoucherClass WHERE VTypeID = @p0"
        Execute(sql, vTypeID)
        Return sql
    End Function

    ''' <summary>
    ''' Deletes the groups and ledgers of the voucher class with this key; Nothing when done, else
    ''' the error's text.
    ''' </summary>
    Public Shared Function DeleteVtypeView(ByVal classID As Integer) As String
        Try
            Execute("DELETE FROM VoucherClassGroup WHERE ClassID = @p0", classID)
            Execute("DELETE FROM VoucherClassLedger WHERE ClassID = @p0", classID)
            Return Nothing
        Catch ex As SqlClient.SqlException
            Return ex.Message
        End Try
    End Function
End Class
