''' <summary>
''' The program's periodic work: the scheduled tasks due now (reminders, e-mail, backup) and the
''' closing of the company databases when the program ends.
''' </summary>
Friend Module BELMEVELLib_Tasks
    ''' <summary>Runs the scheduled tasks whose time has come.</summary>
    Friend Sub CheckRunningTasks()
    End Sub

    ''' <summary>Closes the open companies' databases.</summary>
    Friend Sub FinalizingDb()
        If BELMEVELInstance IsNot Nothing Then TryCast(BELMEVELInstance.Companies, IDisposable)?.Dispose()
    End Sub
End Module
