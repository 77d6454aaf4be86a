''' <summary>
''' One saved setting of a report's options dialog: the name of the control it belongs to and
''' its value as text.
''' </summary>
<Serializable()> _
Public Class CustomizeProperty
    Public Property Name As String
    Public Property Value As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class
