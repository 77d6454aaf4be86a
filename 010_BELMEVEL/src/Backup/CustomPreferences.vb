''' <summary>The user's preferences the backup uses: where automatic backups go.</summary>
Public Class CustomPreferences
    Public AutoBackupLocation As String = System.IO.Path.Combine(GetApplicationDataPath(), "Backup")
End Class
