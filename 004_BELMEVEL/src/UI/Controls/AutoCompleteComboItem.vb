Namespace UI.Controls
    ''' <summary>An extra entry of an AutoCompleteCombo's drop-down list: its text and the value it stands for.</summary>
    Public Class AutoCompleteComboItem
        Public Property Text As String
        Public Property Value As Object

        Public Sub New(ByVal text As String, ByVal value As Object)
            Me.Text = text
            Me.Value = value
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
