' A Windows Forms dialog whose constructor and handlers for loading, painting, progress changes,
' Next/Back/Cancel buttons and a link click all have empty bodies, so its behaviour is only what
' the base Form provides.
Imports System.Windows.Forms

Namespace UI
Friend Class DlgFeedback
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does no setup beyond the implicit base Form constructor call.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "Event Handlers"

    ''' <summary>
    ''' None of these handlers has a Handles clause, so each runs only if attached with AddHandler.
    ''' </summary>
    Private Sub DlgFeedback_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private NavigationStack As Stack

    ''' <summary>
    ''' The Syncfusion event-args type fits a ProgressBarAdv ValueChanged event.
    ''' </summary>
    Private Sub ProgressBarAdv1_ValueChanged(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Tools.ProgressBarValueChangedEventArgs)

    End Sub

    Private Sub UpdateButtons()

    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

#End Region

End Class
End Namespace
