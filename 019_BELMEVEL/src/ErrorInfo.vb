''' <summary>
''' An error a data object reports: its code and the text shown to the user.
''' </summary>
Public Class ErrorInfo
    Public Property Code As String
    Public Property Description As String
End Class
