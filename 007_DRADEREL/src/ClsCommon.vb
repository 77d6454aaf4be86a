Imports System.Data.SqlClient

''' <summary>
''' Runs a voucher's save batch as one transaction against the company database.
''' </summary>
Public Class ClsCommon

    ''' <summary>
    ''' Runs the batch in a transaction: True when it committed; on an error it rolls back, logs
    ''' the error and returns False.
    ''' </summary>
    Public Shared Function ExecNonQueryTran(ByVal sql As String) As Boolean
        Return ExecNonQueryTran(sql, Nothing)
    End Function

    ''' <summary>
    ''' The same, for a batch with the values it takes as parameters.
    ''' </summary>
    Public Shared Function ExecNonQueryTran(ByVal batch As SqlBatch) As Boolean
        Return ExecNonQueryTran(batch.Text, batch.Parameters)
    End Function

    Private Shared Function ExecNonQueryTran(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object)) As Boolean
        Using cn As New SqlConnection(TPLUSPLUS.DB.ConnectionString)
            cn.Open()
            Dim tran As SqlTransaction = cn.BeginTransaction()
            Try
                Using cmd As New SqlCommand(sql, cn, tran)
                    If parameters IsNot Nothing Then
                        For Each p As KeyValuePair(Of String, Object) In parameters
                            cmd.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value))
                        Next
                    End If
                    cmd.ExecuteNonQuery()
                End Using
                tran.Commit()
                Return True
            Catch ex As SqlException
                tran.Rollback()
                BELMEVEL.GlobalFunction.LogException("Voucher save failed", ex, True)
                Return False
            End Try
        End Using
    End Function

End Class
