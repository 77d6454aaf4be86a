''' <summary>
''' The next screen of the start sequence: its handler name and form type. CloseEx hands it to
''' the start sequence and closes the start screen now shown.
''' </summary>
Public Class ScreenItem
    Public Handler As String
    Public Type As Type

    Public Sub CloseEx()
        StartUpWizard.NextScreen = Me
        If StartUpWizard.CurrentScreen IsNot Nothing Then StartUpWizard.CurrentScreen.Close()
    End Sub
End Class
