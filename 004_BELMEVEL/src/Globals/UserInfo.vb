''' <summary>
''' The user logged in (gUser).
''' </summary>
Public Class UserInfo
    Public UserID As Integer
    Public FullName As String
End Class
