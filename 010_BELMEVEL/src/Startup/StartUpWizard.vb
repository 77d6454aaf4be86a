''' <summary>
''' The start screen's links: each link key has a command and an enable flag in the start-up
''' query string; DoDockClick carries out a link's command.
''' </summary>
Public Module StartUpWizard
    ''' <summary>The start screen now shown (frmPickATask).</summary>
    Public CurrentScreen As Form
    ''' <summary>The screen the start screen chose (ScreenItem.CloseEx); Nothing when it was closed.</summary>
    Public NextScreen As ScreenItem

    ''' <summary>
    ''' The start-up query string: link key = command (the home page's navigate commands), and
    ''' key_enabled = True/False.
    ''' </summary>
    Public StartupQueryString As String = "lnkRestore=restore&lnkImport=import&lnkBackup=backup&lnkSampleData=company?sample" & _
        "&lnkAttachDatabase=company?attach&lnkDetachDatabase=company?detach&InstallSQLServerExpress=about:blank"

    ''' <summary>The value under key in the start-up query string; Nothing when the key is missing.</summary>
    Public Function QueryStringValue(ByVal key As String) As String
        For Each pair As String In StartupQueryString.Split("&"c)
            Dim i As Integer = pair.IndexOf("="c)
            If i > 0 AndAlso String.Equals(pair.Substring(0, i), key, StringComparison.OrdinalIgnoreCase) Then Return pair.Substring(i + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>Carries out the command of the link with that key.</summary>
    Public Sub DoDockClick(ByVal key As String)
        Navigate(QueryStringValue(key))
    End Sub
End Module
