''' <summary>
''' A record that fails its checks before it is saved; the message tells the user which.
''' </summary>
Public Class CheckException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
