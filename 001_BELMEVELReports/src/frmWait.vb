''' <summary>
''' The small "please wait" window a report shows while it is being rebuilt: DoStart opens it,
''' DoProgress changes its message, DoStop closes it.
''' </summary>
Public Class frmWait
    Inherits Form

    Private Shared mInstance As frmWait
    Private ReadOnly lblMessage As New Label

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        TopMost = True
        Size = New Size(300, 80)
        Text = "Please wait"
        lblMessage.Dock = DockStyle.Fill
        lblMessage.TextAlign = ContentAlignment.MiddleCenter
        lblMessage.Text = "Please wait..."
        Controls.Add(lblMessage)
    End Sub

    Public Shared Sub DoStart()
        If mInstance Is Nothing OrElse mInstance.IsDisposed Then mInstance = New frmWait
        mInstance.Show()
        mInstance.Refresh()
    End Sub

    Public Shared Sub DoProgress(ByVal message As String)
        If mInstance Is Nothing OrElse mInstance.IsDisposed Then DoStart()
        mInstance.lblMessage.Text = message
        mInstance.Refresh()
    End Sub

    Public Shared Sub DoStop()
        If mInstance IsNot Nothing AndAlso Not mInstance.IsDisposed Then mInstance.Close()
        mInstance = Nothing
    End Sub
End Class
