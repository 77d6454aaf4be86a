''' <summary>A value the user must give is missing; its message tells which.</summary>
Public Class InputRequiredException
    Inherits ApplicationException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

End Class
