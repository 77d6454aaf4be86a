''' <summary>
''' The screens' error log: Write records a message with the exception that caused it.
''' </summary>
Public NotInheritable Class Log
    Private Shared ReadOnly logger As log4net.ILog = log4net.LogManager.GetLogger(GetType(Log))

    Private Sub New()
    End Sub

    Public Shared Sub Write(ByVal message As String, ByVal ex As Exception)
        logger.Error(message, ex)
    End Sub
End Class
