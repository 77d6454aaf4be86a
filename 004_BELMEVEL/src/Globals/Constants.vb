''' <summary>
''' Result codes of DBQuery and the value that clears a stock-valuation invalidation flag.
''' </summary>
Public NotInheritable Class Constants
    Public Const CStrS As String = "S"
    Public Const CStrE As String = "E"
    Public Const releaseInvalidationFlag As Integer = 0

    ''' <summary>The connection string of the company database open now.</summary>
    Public Shared ReadOnly Property strConn() As String
        Get
            Return SqlClientConnectionString(GetDatabase())
        End Get
    End Property
End Class
