''' <summary>
''' The connection to the company database (gCon): GetDestinationProvider is the ADO provider
''' prefix that, followed by a database (GetDatabase), makes its connection string.
''' </summary>
Public Class DestinationConnection

    Public ReadOnly Property GetDestinationProvider() As String
        Get
            Return UtilityGlobals.GetDestinationProvider()
        End Get
    End Property

    ''' <summary>
    ''' The ADO connection string of the current company database.
    ''' </summary>
    Public ReadOnly Property GetConnectionString() As String
        Get
            Return UtilityGlobals.GetDestinationProvider() & GetDatabase() & ";"
        End Get
    End Property

    ''' <summary>
    ''' Runs one statement on the current company database.
    ''' </summary>
    Public Sub Execute(ByVal sql As String)
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class
