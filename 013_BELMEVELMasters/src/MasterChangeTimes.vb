''' <summary>
''' When each kind of master last changed (UpdateLastTime), and the timer that, once started,
''' refreshes the home page so open lists show the change.
''' </summary>
Public Module MasterChangeTimes
    Private ReadOnly mLastTimes As New Dictionary(Of String, Date)
    Public WithEvents OpenLedgerTimer As New System.Windows.Forms.Timer

    Public Sub UpdateLastTime(ByVal control As UtilityLibrary.eControlName, ByVal id As Integer)
        mLastTimes(control.ToString() & ":" & id) = Date.Now
        mLastTimes(control.ToString()) = Date.Now
    End Sub

    Private Sub OpenLedgerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles OpenLedgerTimer.Tick
        OpenLedgerTimer.Stop()
        WindowView.UpdateHomeModule(sender, e)
    End Sub
End Module
