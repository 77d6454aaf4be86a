''' <summary>Opens web pages for the user.</summary>
Public Class IEBrowser
    ''' <summary>Opens the address in the user's browser; title names the task in an error.</summary>
    Public Shared Sub LaunchUserBrowser(ByVal url As String, ByVal title As String)
        Try
            Process.Start(url)
        Catch ex As Exception
            MessageBox.Show(ex.Message, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
