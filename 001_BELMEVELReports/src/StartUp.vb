''' <summary>
''' What the reports know of the program's start: the window ID the signed-in user works in.
''' </summary>
Public Module StartUp
    ''' <summary>The user's working window ID (the manufacturing reports' WID); set at login.</summary>
    Public UserWId As String
End Module
