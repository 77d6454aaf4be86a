Namespace Global.MELLALIOLog.SNative
    ''' <summary>
    ''' Logs an error the reports caught: into the reports' error log and, when asked, shown to the
    ''' user. Guess from frmLedgersOfFBTcategory, the only caller.
    ''' </summary>
    Public NotInheritable Class CLogger
        Private Sub New()
        End Sub

        Public Shared Sub LogError(ByVal ex As Exception, ByVal showMessage As Boolean)
            Global.BELMEVEL.Reports.DebugTrace.LogError(ex.Source, If(ex.TargetSite Is Nothing, "", ex.TargetSite.Name), 0, ex.Message)
            If showMessage Then MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class
End Namespace
