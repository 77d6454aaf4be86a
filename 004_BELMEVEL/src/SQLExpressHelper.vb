' Backs up and restores databases through SQL Server Management Objects, and attaches and detaches
' database files with plain SQL commands. Connect must run before Backup or Restore, because both
' work through SqlServerSelection. AttachDatabase and DetachDatabase open their own local
' connections instead. Progress from SMO's PercentCompleteEvent is passed on as the BackupProgress
' event through ProgressEventHandler and UpdateStatus. Restore names the restored files to the
' _Data.mdf and _Log.ldf pattern that AttachDatabase builds from an .mdf name.
Imports Microsoft.SqlServer.Management
Imports Microsoft.SqlServer.Management.Common
Imports System.Data.SqlClient

Public Class SQLExpressHelper
    Implements IDisposable

    Public SqlServerSelection As Smo.Server

    Public Event BackupProgress(ByVal percent As Integer)

    Public Sub Connect(ByVal sqlConnection As SqlConnection)
        Dim svrConnection As ServerConnection
        Dim builder As SqlConnectionStringBuilder
        With sqlConnection
            builder = New SqlConnectionStringBuilder(.ConnectionString)
            ' The server name comes from the connection's DataSource, and the user ID and password
            ' are parsed from its connection string, so SMO logs in with those SQL credentials.
            svrConnection = New ServerConnection(.DataSource, builder.UserID, builder.Password)
            SqlServerSelection = New Smo.Server(svrConnection)
        End With

    End Sub

    Public Sub Connect(ByVal name As String)
        ' Connects by server name alone, with no credentials passed.
        SqlServerSelection = New Smo.Server(name)
    End Sub

    Public Function Backup(ByVal databaseName As String, Optional ByVal backupDirectory As String = Nothing) As String
        With SqlServerSelection

            ' The name is the database name, then " - ", then year, month, day, hour and minute
            ' joined without padding or separators. For example, database Sales at 9:05 on day 3
            ' of month 4 gives "Sales - <year>4395.bak".
            Dim stringFilename As String = databaseName & " - " & Date.Now.Year & Date.Now.Month & Date.Now.Day & Date.Now.Hour & Date.Now.Minute & ".bak"
            Dim smoBackup As Smo.Backup

            smoBackup = New Smo.Backup

            AddHandler smoBackup.PercentCompleteEvent, AddressOf ProgressEventHandler

            smoBackup.Database = databaseName
            ' The backup file goes to backupDirectory, then a backslash, then the generated name.
            smoBackup.Devices.AddDevice(backupDirectory & "\" & stringFilename, Smo.DeviceType.File)
            smoBackup.Action = Smo.BackupActionType.Database

            Try
                ' The server is reached as the Parent of the named database. On success only the
                ' file name, without its folder, is returned. On failure the error is shown in a
                ' message box and the function returns Nothing.
                smoBackup.SqlBackup(.Databases(databaseName).Parent)
                Return stringFilename
            Catch ex As Exception
                MsgBox("Error - " & ex.ToString)
            End Try

            RemoveHandler smoBackup.PercentCompleteEvent, AddressOf ProgressEventHandler
            smoBackup = Nothing
        End With
    End Function

    Public Sub Restore(ByVal filename As String, ByVal newDatabaseName As String)
        Dim smoRestore As New Smo.Restore
        With SqlServerSelection
            smoRestore.Database = newDatabaseName
            smoRestore.Devices.AddDevice(filename, Smo.DeviceType.File)
            ' Each file of the backup goes to newDatabaseName_Data.mdf or _Log.ldf (the names
            ' AttachDatabase reads) in the folder its database had.
            For Each f As DataRow In smoRestore.ReadFileList(SqlServerSelection).Rows
                smoRestore.RelocateFiles.Add(New Smo.RelocateFile(f("LogicalName"), IO.Path.Combine(IO.Path.GetDirectoryName(f("PhysicalName")), newDatabaseName & IIf(f("Type") = "L", "_Log.ldf", "_Data.mdf"))))
            Next
            smoRestore.Action = Smo.RestoreActionType.Database
            ' Lets the restore overwrite an existing database of the same name.
            smoRestore.ReplaceDatabase = True
            ' A progress event arrives every 10 percent.
            smoRestore.PercentCompleteNotification = 10 'Time Consumining Parameter
            AddHandler smoRestore.PercentCompleteEvent, AddressOf ProgressEventHandler

            Try
                ' Errors are shown in a message box and not passed to the caller.
                smoRestore.SqlRestore(SqlServerSelection)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            RemoveHandler smoRestore.PercentCompleteEvent, AddressOf ProgressEventHandler
            smoRestore = Nothing
        End With
    End Sub

    Public Function Restore(ByVal filename As String) As String
        With SqlServerSelection
            ' A GUID with its hyphens removed gives a 32-character hex name that is unique enough
            ' to restore into. That name is returned so the caller can find the database.
            Dim name As String = Guid.NewGuid.ToString.Replace("-", "")
            Restore(filename, name)

            Return name
        End With

    End Function

    Public Sub AttachDatabase(ByVal name As String, ByVal filename As String)
        Dim sql As String

        ' The .mdf name passed in becomes the two names Restore produces. For example,
        ' C:\x\abc.mdf gives C:\x\abc_Data.mdf and C:\x\abc_Log.ldf. Closing brackets in the
        ' database name and single quotes in the paths are doubled so they stay inside their
        ' delimiters.
        sql = "CREATE DATABASE [" & Replace(name, "]", "]]") & "] ON" _
             & " (FILENAME = N'" & Replace(filename.Replace(".mdf", "_Data.mdf"), "'", "''") & "')," _
             & " (FILENAME = N'" & Replace(filename.Replace(".mdf", "_Log.ldf"), "'", "''") & "')" _
             & " FOR ATTACH"

        ' The connection string names the local server and is passed through
        ' ADODB.SqlServerSetting.ToSqlClient before use.
        Using connection As New SqlClient.SqlConnection(ADODB.SqlServerSetting.ToSqlClient("Data Source=(local);User ID=sa;Integrated Security=SSPI;"))
            Dim comm As New SqlCommand(sql, connection)
            Try
                connection.Open()
                comm.ExecuteNonQuery()
            Catch
                ' Errors go to the caller unchanged, and the Finally closes the connection either
                ' way.
                Throw
            Finally
                connection.Close()
            End Try
        End Using

    End Sub

    Public Function AttachDatabase(ByVal filename As String) As String
        ' The name is "Attach" followed by a hyphen-free GUID, and it is returned so the caller
        ' can reach the new database.
        Dim name As String = "Attach" & Guid.NewGuid.ToString.Replace("-", "")
        AttachDatabase(name, filename)

        Return name
    End Function

    ''' <summary>
    ''' Detaches the database from the server: the server forgets it and its files stay in the
    ''' folder where the server keeps them, which is returned (AttachDatabase takes them back).
    ''' </summary>
    Public Function DetachDatabase(ByVal name As String) As String
        Dim folder As String
        Using connection As New SqlClient.SqlConnection(ADODB.SqlServerSetting.ToSqlClient("Data Source=(local);User ID=sa;Integrated Security=SSPI;"))
            connection.Open()
            ' The folder is taken from the physical path of whichever file of the named database
            ' the query returns first.
            Dim query As New SqlCommand("SELECT f.physical_name FROM sys.master_files f JOIN sys.databases d ON d.database_id = f.database_id WHERE d.name = @name", connection)
            query.Parameters.AddWithValue("@name", name)
            folder = System.IO.Path.GetDirectoryName(CStr(query.ExecuteScalar()))
            ' The program's own pooled connections to the database must not keep it in use.
            SqlConnection.ClearAllPools()
            Dim detach As New SqlCommand("sp_detach_db", connection) With {.CommandType = CommandType.StoredProcedure}
            detach.Parameters.AddWithValue("@dbname", name)
            detach.ExecuteNonQuery()
        End Using
        Return folder
    End Function

    ''' <summary>
    ''' Both backup and restore route their SMO progress through here.
    ''' </summary>
    Private Sub ProgressEventHandler(ByVal sender As Object, ByVal e As Smo.PercentCompleteEventArgs)
        UpdateStatus(e.Percent)
    End Sub

    Private Sub UpdateStatus(ByVal pct As Integer)
        RaiseEvent BackupProgress(pct)
    End Sub

    ' To detect redundant calls
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here; the flag only records that Dispose ran.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
