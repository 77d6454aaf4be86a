''' <summary>The SQL Server connection settings of the Bridge (used when SQLSettings() is True).</summary>
Public Class SQLServerSettings
End Class
