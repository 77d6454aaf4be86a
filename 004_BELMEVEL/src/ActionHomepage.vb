' Exposed to COM, this class passes each window ID it receives straight on: Action to
' Goto_WindowID and ActionMenu to Goto_WindowIDMenu.
Imports System.Runtime.InteropServices
<ComVisible(True)> _
Public Class ActionHomepage
    Implements IActionHomepage
    Private myOwner As Object
    Sub New(ByVal x)
        myOwner = x
    End Sub
    Public Sub Action(ByVal WID As String) Implements IActionHomepage.Action
        Goto_WindowID(WID)
    End Sub
    Public Sub ActionMenu(ByVal WID As String, ByVal e As Object) Implements IActionHomepage.ActionMenu
        Goto_WindowIDMenu(WID)
    End Sub
End Class
