' Shows a DlgProgress dialog modally on a thread of its own: ShowThread starts that thread, Show
' builds and shows the form there, and Close shuts the form kept in the shared field.
Imports System.Threading

Friend Class ProgressWindow
    Private Shared MySplashForm As DlgProgress
    Private Shared MySplashThread As Thread
    Private Shared Contents As String

    Public Shared Sub ShowThread()
        Application.DoEvents()
        MySplashThread = New Thread(AddressOf Show)
        MySplashThread.Start()
    End Sub

    Public Shared Sub Show(Optional ByVal Title As String = "")
        MySplashForm = New DlgProgress()
        MySplashForm.ShowDialog()
        Application.DoEvents()
    End Sub

    Public Shared Sub Close()
        MySplashForm.Close()
    End Sub

End Class
