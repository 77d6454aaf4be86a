''' <summary>
''' The status line of the start-up splash (gStartupSpashScreen); StatusChanged tells the splash
''' window to show the new text.
''' </summary>
Public Class SplashStatus
    Private mText As String

    Public Event StatusChanged(ByVal text As String)

    Public Property UpdateLblStatus() As String
        Get
            Return mText
        End Get
        Set(ByVal value As String)
            mText = value
            RaiseEvent StatusChanged(value)
        End Set
    End Property
End Class
