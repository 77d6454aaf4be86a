''' <summary>
''' Writes the exceptions the screens catch to the program's log.
''' </summary>
Public Module BELMEVELLogger
    Private ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(BELMEVELLogger))

    Public Sub LogSoftwareException(ByVal ex As Exception)
        log.Error(ex)
    End Sub
End Module
