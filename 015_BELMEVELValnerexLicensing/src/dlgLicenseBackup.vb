Public Class dlgLicenseBackup

    ''' <summary>
    ''' Unlike dlgExtendedRegistration, this form takes no LicenseParam when it is constructed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>The licence file the licence server's reply was saved to, and its backup copy.</summary>
    Private ReadOnly LicenseFile As String = System.IO.Path.Combine(licDir, "mdlLicense.dat")
    Private ReadOnly BackupFile As String = System.IO.Path.Combine(licDir, "mdlLicense.bak")

    ''' <summary>Check: the stored licence values and whether a licence file and a backup copy exist.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim state As New System.Text.StringBuilder
        For Each key As GetLicense In [Enum].GetValues(GetType(GetLicense))
            state.AppendLine(key.ToString & ": " & GetSetting("Valnerex", "License", key.ToString, ""))
        Next
        state.AppendLine("Licence file: " & If(System.IO.File.Exists(LicenseFile), LicenseFile, "none (not registered)"))
        state.AppendLine("Backup copy: " & If(System.IO.File.Exists(BackupFile), BackupFile, "none"))
        TextBox1.Text = state.ToString
    End Sub

    ''' <summary>Backup: copies the licence file to its backup copy.</summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not System.IO.File.Exists(LicenseFile) Then
            TextBox1.Text = "There is no licence file to back up (" & LicenseFile & ")."
            Return
        End If
        System.IO.File.Copy(LicenseFile, BackupFile, True)
        TextBox1.Text = "The licence was backed up to " & BackupFile & "."
    End Sub

    ''' <summary>Restore: puts the backup copy back as the licence file.</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not System.IO.File.Exists(BackupFile) Then
            TextBox1.Text = "There is no backup copy to restore (" & BackupFile & ")."
            Return
        End If
        System.IO.File.Copy(BackupFile, LicenseFile, True)
        TextBox1.Text = "The licence was restored from " & BackupFile & "."
    End Sub

End Class
