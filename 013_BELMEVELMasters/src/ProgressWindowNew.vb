' Runs a DlgProgressNew dialog modally on its own thread, started by ShowThread; MoveProgressBar
' and Close act on the form in the shared field, so Show must have run first.
Imports System.Threading

Friend Class ProgressWindowNew
    Private Shared MySplashForm As DlgProgressNew
    Private Shared MySplashThread As Thread

    Public Shared Sub ShowThread()
        Application.DoEvents()
        MySplashThread = New Thread(AddressOf Show)
        MySplashThread.Start()
    End Sub

    Public Shared Sub Show()
        MySplashForm = New DlgProgressNew()

        MySplashForm.ShowDialog()
        Application.DoEvents()
    End Sub

    Public Shared Sub MoveProgressBar(ByVal Title As String, ByVal ct As CTimer)
        ' At its maximum the bar wraps back to 0, otherwise it moves one step, so repeated calls
        ' cycle it.
        If MySplashForm.pbc1.Position = MySplashForm.pbc1.Properties.Maximum Then MySplashForm.pbc1.Position = 0 Else MySplashForm.pbc1.PerformStep()
        MySplashForm.lblMsg.Text = Title
        MySplashForm.lblElapsed.Text = ct.TimeElapsed

    End Sub
    Public Shared Sub MoveProgressBar(ByVal Title As String)
        If MySplashForm.pbc1.Position = MySplashForm.pbc1.Properties.Maximum Then MySplashForm.pbc1.Position = 0 Else MySplashForm.pbc1.PerformStep()
        MySplashForm.lblMsg.Text = Title
    End Sub

    Public Shared Sub Close()
        MySplashForm.Close()
    End Sub

End Class
