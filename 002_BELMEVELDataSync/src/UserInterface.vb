''' <summary>The client's page switcher: remembers which page is shown.</summary>
Public Class UserInterface

    Public ReadOnly Property SelectedPage() As PageNames

    Public Sub SelectPage(ByVal page As PageNames)
        _SelectedPage = page
    End Sub

End Class
