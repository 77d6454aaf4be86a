''' <summary>
''' Returns shortcut keys in an untyped ArrayList, so callers must cast each element.
''' </summary>
Public Interface IShortcutKeys
    Function GetShortcutKeys() As ArrayList
End Interface
