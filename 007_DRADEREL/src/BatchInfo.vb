''' <summary>
''' A batch as an allocation refers to it: its ID as text (Code) and its name.
''' </summary>
<Serializable()> Public Class BatchInfo
    Public Property Code As String
    Public Property Name As String
End Class
