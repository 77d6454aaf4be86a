''' <summary>
''' Tells the screens about user activity: Activity is raised on each key press or click the main
''' window sees; voucher screens reset their idle timers on it.
''' </summary>
Public Class ActivityManager
    Public Event Activity As EventHandler

    ''' <summary>Raises Activity.</summary>
    Public Sub OnActivity(ByVal sender As Object)
        RaiseEvent Activity(sender, EventArgs.Empty)
    End Sub
End Class
