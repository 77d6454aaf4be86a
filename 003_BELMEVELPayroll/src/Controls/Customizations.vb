' Shows a fixed-size dialog offering OK or Cancel, whose DialogResult tells the caller whether to
' keep the customization.
Namespace Controls

    ''' <summary>
    ''' The customization dialog of a smart report: OK keeps the choices, Cancel drops them.
    ''' </summary>
    Public Class Customizations
        Inherits Form

        Private ReadOnly btnOK As New Button
        Private ReadOnly btnCancel As New Button

        Public Sub New()
            Me.Text = "Customize"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            btnOK.Text = "OK"
            btnOK.DialogResult = DialogResult.OK
            btnOK.Location = New Point(110, 230)
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            btnCancel.Location = New Point(195, 230)
            ' Enter triggers OK and Escape triggers Cancel; each button's DialogResult closes the
            ' dialog with that result when it is shown modally.
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
            Me.Controls.Add(btnOK)
            Me.Controls.Add(btnCancel)
        End Sub

    End Class

End Namespace
