' Passes scheduler activity to the rest of the program through shared events, and lets the program
' tell the scheduler when a login or a backup happens. Task's private Run calls the Friend
' raisers: eBackUp for a TaskSpecial task, eShowReminder for any other. A handler attached to
' these events therefore hears task runs from every ScheduledTasks instance. NotifyLogon and
' NotifyBackup each build a fresh ScheduledTasks, which reads tasks and triggers from the company
' tables, and run each matching task once.
Imports BELMEVEL.Reports

Public Class Events

    ''' <summary>
    ''' Delegate which will triggers the event.
    ''' </summary>
    ''' <param name="sender">Task which has triggers</param>
    ''' <param name="Trigger">Trigger</param>
    Public Delegate Sub ShowReminderEventHandler(ByVal sender As Task, ByVal Trigger As DSTasks.TriggersRow)
    Public Delegate Sub ShowNotificationEventHandler(ByVal sender As Task, ByVal Trigger As DSTasks.TriggersRow)
    Public Delegate Sub BackUpEventHandler(ByVal sender As Task)
    Public Delegate Sub EmailEventHandler(ByVal sender As Task)

    ''' <summary>
    ''' These events are Shared, so a handler added once hears raises from every Task. RaiseEvent
    ''' with no handler attached does nothing.
    ''' </summary>
    Public Shared Event ShowReminder As ShowReminderEventHandler
    Public Shared Event ShowNotification As ShowNotificationEventHandler
    Public Shared Event BackUp As BackUpEventHandler
    Public Shared Event Email As EmailEventHandler

    Friend Shared Sub eShowReminder(ByVal sender As Task, ByVal Trigger As DSTasks.TriggersRow)
        RaiseEvent ShowReminder(sender, Trigger)
    End Sub

    Friend Shared Sub eShowNotification(ByVal sender As Task, ByVal Trigger As DSTasks.TriggersRow)
        RaiseEvent ShowNotification(sender, Trigger)
    End Sub

    Friend Shared Sub eEmail(ByVal sender As Task)
        RaiseEvent Email(sender)
    End Sub
    Friend Shared Sub eBackUp(ByVal sender As Task)
        RaiseEvent BackUp(sender)
    End Sub

    ''' <summary>
    ''' Makes all tasks aware that the user has logged in.
    ''' This is useful for reminders which depend on "Every login"
    ''' Call this Method right after logging in.
    ''' </summary>

    Public Shared Sub NotifyLogon()
        ' A new scheduler rereads Tasks and Triggers, so tasks saved since start-up are seen. Its
        ' constructor leaves the timer disabled.
        Dim taskScheduler As New ScheduledTasks
        Dim TaskNames As String()

        TaskNames = taskScheduler.GetTaskNames
        Dim lp As Integer
        For lp = 0 To taskScheduler.Count - 1
            Dim dr As DSTasks.TriggersRow
            Dim tsk As Task
            tsk = taskScheduler.OpenTask(TaskNames(lp))
            For Each dr In tsk.Row.GetChildRows("FK_Triggers_Tasks")
                If dr.Type = TaskExec.NewLogin Then
                    ' Run() fires with the task's first trigger row, which need not be this
                    ' NewLogin one. Exit For keeps each task to one run, even when it has several
                    ' login triggers.
                    tsk.Run()
                    Exit For
                End If
            Next
        Next
    End Sub

    Public Shared Sub NotifyBackup()
        Dim taskScheduler As New ScheduledTasks
        Dim t As Task
        Dim TaskNames As String()

        TaskNames = taskScheduler.GetTaskNames
        For lp As Integer = 0 To taskScheduler.Count - 1
            t = taskScheduler.OpenTask(TaskNames(lp))
            For Each dr As DSTasks.TriggersRow In t.Row.GetChildRows("FK_Triggers_Tasks")
                ' Only a TaskSpecial task that has a Backup trigger runs. Task.Run sends such a
                ' task to the BackUp event.
                If dr.Type = TaskExec.Backup AndAlso taskScheduler.IsOfType(TaskNames(lp), TaskType.TaskSpecial) Then
                    t.Run()
                    Exit For
                End If
            Next
        Next

    End Sub
End Class
