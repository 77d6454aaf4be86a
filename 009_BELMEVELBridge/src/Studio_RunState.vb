''' <summary>Whether the Bridge keeps running or is ending.</summary>
Public Enum Studio_RunState
    Running
    Exiting
End Enum
