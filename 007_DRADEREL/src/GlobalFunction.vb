Namespace Global.BELMEVEL

    ''' <summary>
    ''' Error logging for the voucher entities.
    ''' </summary>
    Public Module GlobalFunction

        ''' <summary>
        ''' Writes the message and the exception to the trace log; silent leaves the user
        ''' uninformed (nothing is shown either way).
        ''' </summary>
        Public Sub LogException(ByVal message As String, ByVal ex As Exception, ByVal silent As Boolean)
            Trace.WriteLine(message & ": " & ex.ToString())
        End Sub

    End Module

End Namespace
