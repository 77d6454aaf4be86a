Namespace Global.BELMEVEL.UI
    ''' <summary>
    ''' The loading panel a report shows while it opens another report (UI.ShowLoadingPanel /
    ''' UI.HideLoadingPanel): the wait window with the text given.
    ''' </summary>
    Public Module LoadingPanel
        Public Sub ShowLoadingPanel(ByVal owner As Form, ByVal text As String)
            Global.BELMEVEL.Reports.frmWait.DoProgress(If(String.IsNullOrEmpty(text), "Loading...", text))
        End Sub

        Public Sub HideLoadingPanel(ByVal owner As Form)
            Global.BELMEVEL.Reports.frmWait.DoStop()
        End Sub
    End Module
End Namespace
