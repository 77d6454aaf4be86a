Namespace UI
    ''' <summary>
    ''' The backup options: where automatic backups go (the user's preferences).
    ''' </summary>
    Friend Class DlgBackupOptions
        Inherits BELMEVEL.XtraBaseDialogs

        Private ReadOnly txtLocation As New TextBox With {.Left = 12, .Top = 30, .Width = 300, .Text = gocustompreferences.AutoBackupLocation}
        Private ReadOnly btnOK As New Button With {.Text = "OK", .Left = 156, .Top = 64, .DialogResult = DialogResult.OK}
        Private ReadOnly btnCancel As New Button With {.Text = "Cancel", .Left = 237, .Top = 64, .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "Backup Options"
            ClientSize = New Size(324, 100)
            Controls.Add(New Label With {.Text = "Automatic backup location:", .Left = 12, .Top = 10, .AutoSize = True})
            Controls.AddRange(New Control() {txtLocation, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            If DialogResult = DialogResult.OK Then gocustompreferences.AutoBackupLocation = txtLocation.Text
            MyBase.OnFormClosed(e)
        End Sub
    End Class
End Namespace
