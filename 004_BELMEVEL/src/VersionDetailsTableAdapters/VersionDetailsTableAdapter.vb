' Loads the table names recorded in tblVersionDetail into a VersionDetails table, opening a new
' SQL connection for each Fill call.
Namespace VersionDetailsTableAdapters
    ''' <summary>
    ''' Reads tblVersionDetail of the current company database into a VersionDetails table.
    ''' </summary>
    Public Class VersionDetailsTableAdapter
        Implements IDisposable

        Public Function Fill(ByVal dataTable As VersionDetails.VersionDetailsDataTable) As Integer
            Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
                Using da As New SqlClient.SqlDataAdapter("SELECT TableName FROM tblVersionDetail", cn)
                    Return da.Fill(dataTable)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' No connection outlives a Fill call, so Dispose has nothing to release.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
