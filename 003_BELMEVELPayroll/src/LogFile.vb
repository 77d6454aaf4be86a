Public Class LogFile
    ''' <summary>
    ''' Dim at class level makes sLog Private to each LogFile instance.
    ''' </summary>
    Dim sLog As Logging.FileLogTraceListener

    Public Sub Add(ByVal exception As String, ByVal str As String)

    End Sub

    Private Shared ReadOnly mLog As log4net.ILog = log4net.LogManager.GetLogger(GetType(LogFile))

    ''' <summary>Writes message, raised in source (e.g. "frmGallery.AfterMasterSave"), to the
    ''' payroll log at the level of type.</summary>
    Public Shared Sub ToClass(ByVal source As String, ByVal message As String, ByVal type As Enums.LogEntryType)
        Dim text As String = source & ": " & message
        Select Case type
            Case Enums.LogEntryType.Error : mLog.Error(text)
            Case Enums.LogEntryType.Warning : mLog.Warn(text)
            Case Else : mLog.Info(text)
        End Select
    End Sub

    ''' <summary>Notes in the debug log that the calling method was entered.</summary>
    Public Shared Sub VerboseMethodEntry()
        mLog.Debug("Enter " & New StackFrame(1).GetMethod().Name)
    End Sub

    ''' <summary>Notes in the debug log that the calling method is left.</summary>
    Public Shared Sub VerboseMethodExit()
        mLog.Debug("Exit " & New StackFrame(1).GetMethod().Name)
    End Sub

    ''' <summary>Notes in the debug log that the calling method is left.</summary>
    Public Shared Sub MethodExit()
        mLog.Debug("Exit " & New StackFrame(1).GetMethod().Name)
    End Sub

End Class
