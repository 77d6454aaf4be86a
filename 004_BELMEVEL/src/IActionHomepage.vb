''' <summary>
''' What the home page's script calls on ActionHomepage: open a window by its window ID, from a
''' link or from a menu.
''' </summary>
Public Interface IActionHomepage
    Sub Action(ByVal WID As String)
    Sub ActionMenu(ByVal WID As String, ByVal e As Object)
End Interface
