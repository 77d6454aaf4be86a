''' <summary>
''' The help window shown beside the screens: a topic in a browser, with the table of contents
''' beside it when ShowTOC is set. The topics are the pages in the Help folder beside the
''' program, listed by their titles.
''' </summary>
Public Class HelpForm
    Inherits Form

    Private ReadOnly tvTOC As New TreeView With {.Dock = DockStyle.Left, .Width = 180, .Visible = False, .HideSelection = False}
    Private ReadOnly wbTopic As New DORLEVIA.WebBrowserWrapper With {.Dock = DockStyle.Fill}

    ''' <summary>True when the help has a table of contents to show.</summary>
    Public ShowTOC As Boolean

    Public Sub New(ByVal caption As String)
        Text = caption
        Size = New Size(640, 480)
        Controls.Add(wbTopic)
        Controls.Add(tvTOC)
        For Each topic As KeyValuePair(Of String, String) In Topics()
            tvTOC.Nodes.Add(New TreeNode(topic.Key) With {.Tag = topic.Value})
        Next
        AddHandler tvTOC.AfterSelect, Sub(s, e) wbTopic.DocumentText = System.IO.File.ReadAllText(CStr(e.Node.Tag))
        ShowTOC = tvTOC.Nodes.Count > 0
        ShowTOCForm(ShowTOC)
        ShowTopic(caption)
    End Sub

    ''' <summary>The help topics: the title and file of each page in the Help folder beside the program.</summary>
    Friend Shared Function Topics() As List(Of KeyValuePair(Of String, String))
        Dim list As New List(Of KeyValuePair(Of String, String))
        Dim folder As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help")
        If Not System.IO.Directory.Exists(folder) Then Return list
        For Each file As String In System.IO.Directory.GetFiles(folder, "*.htm").OrderBy(Function(f) f)
            Dim title As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(System.IO.File.ReadAllText(file), "<title>(.*?)</title>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            list.Add(New KeyValuePair(Of String, String)(If(title.Success, title.Groups(1).Value, System.IO.Path.GetFileNameWithoutExtension(file)), file))
        Next
        Return list
    End Function

    ''' <summary>Shows or hides the table of contents.</summary>
    Public Sub ShowTOCForm(ByVal show As Boolean)
        tvTOC.Visible = show
    End Sub

    ''' <summary>Shows the topic of that title, else the first topic.</summary>
    Public Sub ShowTopic(ByVal title As String)
        If tvTOC.Nodes.Count = 0 Then Exit Sub
        tvTOC.SelectedNode = If(tvTOC.Nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) String.Equals(n.Text, title, StringComparison.OrdinalIgnoreCase)), tvTOC.Nodes(0))
    End Sub
End Class
