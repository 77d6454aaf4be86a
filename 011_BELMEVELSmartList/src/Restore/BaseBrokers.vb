Imports System.Data.SqlClient

Namespace Global.BELMEVEL.General
    ''' <summary>
    ''' Runs batches of commands on the company database.
    ''' </summary>
    Public NotInheritable Class BaseBrokers
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Runs the commands in one transaction: True when all succeed, False (nothing changed)
        ''' when one fails or there are none.
        ''' </summary>
        Public Shared Function [Imports](ByVal commands As Command()) As Boolean
            If commands Is Nothing OrElse commands.Length = 0 Then Return False
            Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase()))
                cn.Open()
                Using tr = cn.BeginTransaction()
                    Try
                        For Each c In commands
                            Using cmd As New SqlCommand(c.CommandText, cn, tr)
                                For Each p In c.Parameters
                                    cmd.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value))
                                Next
                                cmd.ExecuteNonQuery()
                            End Using
                        Next
                        tr.Commit()
                        Return True
                    Catch ex As SqlException
                        tr.Rollback()
                        Return False
                    End Try
                End Using
            End Using
        End Function
    End Class
End Namespace
