''' <summary>
''' The program's periodic work: the scheduled tasks due now (reminders, e-mail, backup) and the
''' closing of the company databases when the program ends.
''' </summary>
Friend Module BELMEVELLib_Tasks
    ''' <summary>
    ''' Runs the scheduled tasks whose time has come. It runs on a pool thread, where an error would
    ''' end the program: an error (a company made before the task tables, say) goes to the log.
    ''' </summary>
    Friend Sub CheckRunningTasks()
        Try
            Using tasks As New ScheduledTasks
                tasks.CheckRunningTasks()
            End Using
        Catch ex As Exception
            UI.Resources.WriteLogEntry(UI.Resources.GetExceptionDetails(ex))
        End Try
    End Sub

    ''' <summary>Closes the open companies' databases.</summary>
    Friend Sub FinalizingDb()
        If BELMEVELInstance IsNot Nothing Then TryCast(BELMEVELInstance.Companies, IDisposable)?.Dispose()
    End Sub
End Module
