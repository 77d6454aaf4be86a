''' <summary>A small window showing a message and a progress bar while a long step runs.</summary>
Public Class frmProgress
    Inherits Form

    Private ReadOnly lblMessage As New Label With {.Dock = DockStyle.Top, .Height = 30, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly pbProgress As New ProgressBar With {.Dock = DockStyle.Bottom, .Maximum = 10}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(300, 60)
        ControlBox = False
        ShowInTaskbar = False
        Controls.AddRange(New Control() {lblMessage, pbProgress})
    End Sub

    Public Sub SetMessage(ByVal message As String)
        lblMessage.Text = message
    End Sub

    ''' <summary>Moves the bar to value (0 to 10).</summary>
    Public Sub SetProgress(ByVal value As Integer)
        pbProgress.Value = Math.Max(pbProgress.Minimum, Math.Min(pbProgress.Maximum, value))
    End Sub
End Class
