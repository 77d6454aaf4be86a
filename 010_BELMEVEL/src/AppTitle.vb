''' <summary>The program's name in titles and message boxes.</summary>
Public Module AppTitle
    Public gstrAppName As String = CCaptionTPlusPlus

    Public Function GetApplicationTitle() As String
        Return gstrAppName
    End Function
End Module
