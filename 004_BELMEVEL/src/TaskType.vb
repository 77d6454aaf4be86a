''' <summary>
''' Kind of scheduled task (ScheduledTasks.IsOfType): TaskSpecial tasks are the program's own,
''' such as the backup task.
''' </summary>
Public Enum TaskType
    TaskNormal
    TaskSpecial
End Enum
