''' <summary>
''' The cursors a report shows over its window while it works (SetCursor).
''' </summary>
Public Enum enumCursor
    wait
    default_
End Enum
