Imports System.Data.SqlClient

Namespace Global.WCLcs

    ''' <summary>
    ''' Reads for the payroll entity views: runs a query on the current company database and
    ''' returns its rows as a DataSet (one table per result).
    ''' </summary>
    Public Module WCLDB

        Public Function ExecuteReader(ByVal sql As String) As DataSet
            Dim ds As New DataSet
            Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
                Using da As New SqlDataAdapter(sql, cn)
                    da.Fill(ds)
                End Using
            End Using
            Return ds
        End Function

    End Module

End Namespace
