Namespace UI
    ''' <summary>
    ''' The backup options: where automatic backups go (the user's preferences), and whether the
    ''' main window backs the company up by itself every so many days (BackupSettings).
    ''' </summary>
    Friend Class DlgBackupOptions
        Inherits BELMEVEL.XtraBaseDialogs

        Private ReadOnly settings As New BackupSettings
        Private ReadOnly txtLocation As New TextBox With {.Left = 12, .Top = 30, .Width = 300, .Text = gocustompreferences.AutoBackupLocation}
        Private ReadOnly chkAutoBackup As New CheckBox With {.Text = "Back up automatically every", .Left = 12, .Top = 60, .Width = 180, .Checked = settings.AutoBackup}
        Private ReadOnly numInterval As New NumericUpDown With {.Left = 195, .Top = 60, .Width = 50, .Minimum = 1, .Maximum = 365, .Value = Math.Max(1, settings.BackupInterval)}
        Private ReadOnly btnOK As New Button With {.Text = "OK", .Left = 156, .Top = 94, .DialogResult = DialogResult.OK}
        Private ReadOnly btnCancel As New Button With {.Text = "Cancel", .Left = 237, .Top = 94, .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "Backup Options"
            ClientSize = New Size(324, 130)
            Controls.Add(New Label With {.Text = "Automatic backup location:", .Left = 12, .Top = 10, .AutoSize = True})
            Controls.Add(New Label With {.Text = "days", .Left = 250, .Top = 63, .AutoSize = True})
            Controls.AddRange(New Control() {txtLocation, chkAutoBackup, numInterval, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            If DialogResult = DialogResult.OK Then
                settings.AutoBackup = chkAutoBackup.Checked
                settings.BackupInterval = CInt(numInterval.Value)
                ' Last: the preferences keep the location in the same settings file, which settings
                ' (read when the dialog opened) would otherwise write over.
                gocustompreferences.AutoBackupLocation = txtLocation.Text
            End If
            MyBase.OnFormClosed(e)
        End Sub
    End Class
End Namespace
