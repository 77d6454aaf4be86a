''' <summary>
''' The projects of a stock journal: Project1 for the source (consumption) side, Project2 for the
''' destination (production) side; Nothing when none is chosen.
''' </summary>
<Serializable()> Public Class ProjectInfo
    Public Property Project1 As Object
    Public Property Project2 As Object
End Class
