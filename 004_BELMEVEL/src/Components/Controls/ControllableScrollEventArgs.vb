Namespace Components.Controls
    ''' <summary>
    ''' A scroll of a ControllableScrollableControl: the new scroll position.
    ''' </summary>
    Public Class ControllableScrollEventArgs
        Inherits EventArgs

        Public ReadOnly Position As Point

        Public Sub New(ByVal position As Point)
            Me.Position = position
        End Sub
    End Class
End Namespace
