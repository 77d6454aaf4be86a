''' <summary>
''' The voucher screens' trace log (log4net logger "BELMEVEL.Transaction"): Log.Log(text, level).
''' </summary>
Public Module Log
    Private ReadOnly Logger As log4net.ILog = log4net.LogManager.GetLogger("BELMEVEL.Transaction")

    Public Sub Log(ByVal message As String, ByVal level As ELoglevel)
        If level = ELoglevel.LINFO Then
            Logger.Info(message)
        Else
            Logger.Debug(message)
        End If
    End Sub

    Public Sub Info(ByVal message As String)
        Logger.Info(message)
    End Sub
End Module
