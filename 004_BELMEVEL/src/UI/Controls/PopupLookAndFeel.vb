Namespace UI.Controls
    ''' <summary>
    ''' The look of a popup (MultiPagePopup2.LookAndFeel): the name of the skin the designers set.
    ''' Looks only; the popup draws as it always does.
    ''' </summary>
    Public Class PopupLookAndFeel
        Public Property SkinName As String = ""
    End Class
End Namespace
