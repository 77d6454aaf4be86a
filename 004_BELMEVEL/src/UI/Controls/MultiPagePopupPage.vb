Namespace UI.Controls
    ''' <summary>
    ''' The page area of a MultiPagePopup2: InitiAndBindPage names the page (settings key) it shows;
    ''' PopupButtons tells whether the popup's OK/Cancel buttons are shown.
    ''' </summary>
    Public Class MultiPagePopupPage
        Inherits Panel

        Public Property PageKey() As String
        Public Property PopupButtons() As Boolean

        Public Sub InitiAndBindPage(ByVal key As String)
            PageKey = key
        End Sub
    End Class
End Namespace
