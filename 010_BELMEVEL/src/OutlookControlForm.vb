''' <summary>The Outlook-style controls' settings: where a button's arrow or image sits.</summary>
Public NotInheritable Class OutlookControlForm
    Public Enum ControlLayoutList
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Private Sub New()
    End Sub
End Class
