''' <summary>A balloon message shown for a while at a point of the screen (a tool tip).</summary>
Public Class NotifyWindow
    Private ReadOnly tip As New ToolTip

    ''' <summary>Shows the message with its title at the point for the given milliseconds.</summary>
    Public Sub Notify(ByVal icon As ToolTipIcon, ByVal title As String, ByVal message As String, ByVal at As Drawing.Point, ByVal duration As Integer)
        Dim owner As Form = Form.ActiveForm
        If owner Is Nothing Then Exit Sub
        tip.ToolTipIcon = icon
        tip.ToolTipTitle = title
        tip.Show(message, owner, owner.PointToClient(at), duration)
    End Sub
End Class
