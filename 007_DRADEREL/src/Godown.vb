''' <summary>
''' The godown a whole stock journal is entered for (the screen's godown list).
''' </summary>
<Serializable()> Public Class Godown
    Inherits GodownInfo

    Public Sub New(ByVal id As Integer, ByVal name As String)
        MyBase.New(id, name)
    End Sub
End Class
