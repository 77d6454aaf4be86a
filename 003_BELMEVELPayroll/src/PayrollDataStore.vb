''' <summary>
''' Where the payroll entities write what they save. Guess: commands are SQL for the company
''' database; the entities' XML and the sync server's "Create" commands have no local form, so they
''' are not run here.
''' </summary>
Public Class PayrollDataStore
    Public Sub ExecuteQuery(ByVal command As String)
        If String.IsNullOrEmpty(command) OrElse command.TrimStart().StartsWith("<") OrElse command.StartsWith("Create ") Then Return
        PayrollQuery.Scalar(command)
    End Sub
End Class
