''' <summary>
''' Program-wide shortcuts pressed in a dialog: the dialog hands the key on and the main window,
''' which handles ShortcutKeyPressed, acts on it.
''' </summary>
Public Module ShortcutKeys
    Public Event ShortcutKeyPressed(ByVal keyCode As Integer)

    Public Sub Get_Shortcut_Keys(ByVal keyCode As Integer)
        RaiseEvent ShortcutKeyPressed(keyCode)
    End Sub
End Module
