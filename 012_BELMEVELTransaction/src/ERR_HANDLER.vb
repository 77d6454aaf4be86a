Namespace Global.DAL
    ''' <summary>The error log of the data layer: errors caught by the screens are written here (log4net logger "DAL").</summary>
    Public Module ERR_HANDLER
        Private ReadOnly Logger As log4net.ILog = log4net.LogManager.GetLogger("DAL")

        Public Sub WriteError(ByVal ex As Exception)
            Logger.Error(ex.Message, ex)
        End Sub
    End Module
End Namespace
