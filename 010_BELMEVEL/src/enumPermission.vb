''' <summary>Whether the main window's commands are open to the user.</summary>
Public Enum enumPermission
    Denied = 0
    Granted = 1
End Enum
