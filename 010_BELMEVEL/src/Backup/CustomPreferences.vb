''' <summary>The user's preferences the backup uses: where automatic backups go.</summary>
Public Class CustomPreferences
    ''' <summary>Kept in BackupSettings (BackupLocation), so it holds across restarts.</summary>
    Public Property AutoBackupLocation As String
        Get
            Return New BackupSettings().BackupLocation
        End Get
        Set(ByVal value As String)
            Dim settings As New BackupSettings
            settings.BackupLocation = value
        End Set
    End Property
End Class
