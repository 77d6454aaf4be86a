Namespace Global.Common
    ''' <summary>
    ''' How the manufacturing report windows show and pass on the errors of building a report.
    ''' </summary>
    Public Module BELMEVELExceptionHandler

        ''' <summary>Shows a report's error message to the user.</summary>
        Public Sub BELMEVELMsgBox(ByVal message As String, ByVal caption As String)
            VSMSG.BELMEVELMessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub

        ''' <summary>Passes an error on as a report error (kept as it is when it already is one).</summary>
        Public Sub RethrowBELMEVELException(ByVal ex As Exception)
            If TypeOf ex Is Global.BELMEVEL.Reports.BELMEVELReportException Then Throw ex
            Throw New Global.BELMEVEL.Reports.BELMEVELReportException(ex.Message, ex)
        End Sub

    End Module
End Namespace
