Namespace Global.BELMEVEL.DAL
    ''' <summary>
    ''' A connection to the report database (its connection string given).
    ''' </summary>
    Public Class DBConn
        Public ReadOnly Property Connection As SqlClient.SqlConnection

        Public Sub New(ByVal connectionString As String)
            Connection = New SqlClient.SqlConnection(connectionString)
        End Sub
    End Class
End Namespace
