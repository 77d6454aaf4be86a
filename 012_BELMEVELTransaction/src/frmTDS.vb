''' <summary>
''' TDS (tax deducted at source) details of a commission journal row. Guess: the callers only open
''' it as a dialog and read its result, so it offers OK and Cancel.
''' </summary>
Public Class frmTDS
    Inherits Form

    Public Sub New()
        Me.Text = "TDS Details"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Size = New Drawing.Size(360, 160)
        Dim ok As New Button With {.Text = "&OK", .DialogResult = DialogResult.OK, .Location = New Drawing.Point(170, 90)}
        Dim cancel As New Button With {.Text = "&Cancel", .DialogResult = DialogResult.Cancel, .Location = New Drawing.Point(255, 90)}
        Me.Controls.AddRange(New Control() {ok, cancel})
        Me.AcceptButton = ok
        Me.CancelButton = cancel
    End Sub

    ''' <summary>Shows the dialog; OK when the details were accepted.</summary>
    Public Function ShowModuleDialog() As DialogResult
        Return ShowDialog()
    End Function
End Class
