''' <summary>Small window telling the progress of a synchronisation.</summary>
Public Class frmProgressStatus
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Synchronizing"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(320, 60)
    End Sub

End Class
