''' <summary>
''' The header strip of an Outlook-style pane: a panel that draws a soft gradient from its
''' back colour to a darker shade under its controls.
''' </summary>
Public Class OutlookHeaderPanel
    Inherits Panel

    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If BackColor = Color.Transparent OrElse ClientRectangle.Height = 0 Then
            MyBase.OnPaintBackground(e)
            Exit Sub
        End If
        Using b As New Drawing2D.LinearGradientBrush(ClientRectangle, ControlPaint.Light(BackColor), BackColor, Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(b, ClientRectangle)
        End Using
    End Sub
End Class
