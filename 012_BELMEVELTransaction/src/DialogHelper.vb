''' <summary>Closing and painting helpers of the sub-entry dialogs.</summary>
Public Module DialogHelper

    ''' <summary>Guess: a dialog closed by the user (not by code) is treated as cancelled.</summary>
    Public Sub CloseForm(ByVal frm As Form, ByVal e As FormClosingEventArgs)
        If e.CloseReason = CloseReason.UserClosing AndAlso frm.DialogResult = DialogResult.None Then frm.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>Draws a group's frame on the form, with its caption unless the mode disables it.</summary>
    Public Sub DrawGroupBox(ByVal box As Control, ByVal g As Drawing.Graphics, ByVal mode As CaptionMode)
        Dim r As Drawing.Rectangle = box.Bounds
        r.Width -= 1 : r.Height -= 1
        g.DrawRectangle(Drawing.SystemPens.ControlDark, r)
        If mode = CaptionMode.EnableCaptionText Then g.DrawString(box.Text, box.Font, Drawing.SystemBrushes.ControlText, r.X + 6, r.Y + 2)
    End Sub
End Module
