''' <summary>
''' The menus of the main menu bar a report window enables items of (EnableDisableFormMenuItems).
''' Guess from the callers: only File and View are used.
''' </summary>
Public Enum eMenuBar
    File
    Edit
    ViewMenu
    Tools
    Help
End Enum
