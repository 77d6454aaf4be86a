''' <summary>
''' A value a user entered is not valid; Ctl is the control that gets the focus back.
''' </summary>
Public Class ValidationException
    Inherits ApplicationException

    Public ReadOnly Ctl As Control

    Public Sub New(ByVal message As String, ByVal ctl As Control)
        MyBase.New(message)
        Me.Ctl = ctl
    End Sub
End Class
