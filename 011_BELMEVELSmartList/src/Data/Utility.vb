''' <summary>
''' Where the smart lists and pivot reports find their data.
''' </summary>
Public NotInheritable Class Utility
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The SqlClient connection string of the current company's database.
    ''' </summary>
    Public Shared Function GetConnectionString() As String
        Return SqlClientConnectionString(GetDatabase())
    End Function
End Class
