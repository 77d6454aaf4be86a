''' <summary>
''' The program's own shortcut keys that the memorized-entry screens answer (key and modifiers).
''' </summary>
Public Enum Shortcut
    ResetToolbarsAndWindows = Keys.Control Or Keys.Shift Or Keys.R
    AccessMemoDetails = Keys.Control Or Keys.E
    DeleteMemoDetails = Keys.Control Or Keys.D
End Enum
