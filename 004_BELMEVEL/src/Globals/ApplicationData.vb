''' <summary>
''' Application-wide data (vData): licence flags, start page, the SQL Server connection string
''' in use and the per-company backup log options.
''' </summary>
Public Class ApplicationData
    Public License As New LicenseInfo
    Public StartPage As String = ""
    Public SQLServerConnectionstring As String = ""
    ''' <summary>The list of features a client may use (one checked item per feature).</summary>
    Public AllowFeaturesForClientListView As New ListView
    ''' <summary>Where backups of the company last opened are logged.</summary>
    Public BackupLogLocation As String

    ''' <summary>
    ''' Points the backup log at the company at sDataLocation.
    ''' </summary>
    Public Sub UpdateBackupLogOptions(ByVal sDataLocation As String)
        BackupLogLocation = sDataLocation
    End Sub
End Class
