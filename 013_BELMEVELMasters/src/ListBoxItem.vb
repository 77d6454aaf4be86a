''' <summary>An entry of a list box: the text shown and the ID of the record it stands for.</summary>
Public Class ListBoxItem
    Public Sub New(ByVal text As String, ByVal id As Integer)
        Me.Text = text
        Me.ID = id
    End Sub

    Public Property Text() As String
    Public Property ID() As Integer

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
