''' <summary>
''' The help window shown beside the screens: a topic in a browser, with the table of contents
''' beside it when ShowTOC is set.
''' </summary>
Public Class HelpForm
    Inherits Form

    Private ReadOnly tvTOC As New TreeView With {.Dock = DockStyle.Left, .Width = 180, .Visible = False}
    Private ReadOnly wbTopic As New WebBrowser With {.Dock = DockStyle.Fill}

    ''' <summary>True when the help has a table of contents to show.</summary>
    Public ShowTOC As Boolean

    Public Sub New(ByVal caption As String)
        Text = caption
        Controls.Add(wbTopic)
        Controls.Add(tvTOC)
    End Sub

    ''' <summary>Shows or hides the table of contents.</summary>
    Public Sub ShowTOCForm(ByVal show As Boolean)
        tvTOC.Visible = show
    End Sub
End Class
