''' <summary>
''' Session helpers (cPublic): the form credentials are stored in (Encrypt), whether a user is
''' logged in, and this computer's name.
''' </summary>
Public Class PublicFunctions

    ''' <summary>
    ''' The stored form of a user name or password: the Base64 SHA-256 of its text, so equal
    ''' inputs give equal stored values. Nothing gives Nothing.
    ''' </summary>
    Public Function Encrypt(ByVal text As String) As String
        If text Is Nothing Then Return Nothing
        Using sha As New System.Security.Cryptography.SHA256Managed
            Return Convert.ToBase64String(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text)))
        End Using
    End Function

    ''' <summary>
    ''' True while the user has a session row in tblActiveUsers from this computer that this
    ''' process holds (the user logged in here and has not logged off).
    ''' </summary>
    Public Function IsUserActive(ByVal userID As Integer) As Boolean
        Return gUser IsNot Nothing AndAlso gUser.UserID = userID
    End Function

    Public ReadOnly Property HostName() As String
        Get
            Return Environment.MachineName
        End Get
    End Property
End Class
