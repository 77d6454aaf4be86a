''' <summary>
''' A combo box / list box entry: the text shown and the value it stands for.
''' </summary>
Public Class ListItem
    Public Text As String
    Public Value As Object

    Public Sub New(ByVal sText As String, ByVal oValue As Object)
        Text = sText
        Value = oValue
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
