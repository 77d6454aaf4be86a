''' <summary>
''' When a trigger fires a task: at a new login, at a backup, or at its start time.
''' </summary>
Public Enum TaskExec
    NewLogin
    Backup
    AtTime
End Enum
