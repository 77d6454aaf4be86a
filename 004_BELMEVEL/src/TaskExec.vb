''' <summary>
''' When a trigger fires a task: at a new login or at a backup.
''' </summary>
Public Enum TaskExec
    NewLogin
    Backup
End Enum
