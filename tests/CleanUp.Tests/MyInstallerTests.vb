Imports System.Configuration.Install
Imports System.Diagnostics

''' <summary>
''' Uninstall clean-up: MyInstaller removes list.mru and the log files from the folder given as
''' the mydir parameter, and leaves the rest.
''' </summary>
Public Class MyInstallerTests

    Private Shared Function NewFolder(ByVal ParamArray files() As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "cleanup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f In files
            File.WriteAllText(Path.Combine(dir, f), "x")
        Next
        Return dir
    End Function

    Private Shared Function FilesLeft(ByVal dir As String) As String()
        Dim left = Directory.GetFiles(dir).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
        Directory.Delete(dir, True)
        Return left
    End Function

    ''' <summary>
    ''' The job: Mono's installutil uninstalls the assembly with /mydir=folder.
    ''' </summary>
    <Fact>
    Public Sub InstallUtilUninstallDeletesTheListAndLogFilesInMyDir()
        Dim dir = NewFolder("list.mru", "log_1.txt", "LOG_2.TXT", "belmevel-log.txt", "company.dat", "mylog_3.txt")
        ' A folder with capitals in its path, as a user's folder has.
        Directory.Move(dir, dir.Replace("cleanup-", "CleanUp-"))
        dir = dir.Replace("cleanup-", "CleanUp-")
        Dim dll = GetType(CleanUpCustomAction.MyInstaller).Assembly.Location
        Dim psi As New ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe /uninstall """ & dll & """ ""/mydir=" & dir & "/""")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p = Process.Start(psi)
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using

        Assert.Equal({"company.dat", "mylog_3.txt"}, FilesLeft(dir))
    End Sub

    ''' <summary>
    ''' After-uninstall raised on the installer itself (as installutil does), with mydir in the
    ''' Context an installer host hands it.
    ''' </summary>
    <Fact>
    Public Sub AfterUninstallUsesTheMyDirOfItsContext()
        Dim dir = NewFolder("list.mru", "Belmevel-Log.1", "notes.txt")
        Dim installer As New CleanUpCustomAction.MyInstaller()
        installer.Context = New InstallContext(Nothing, {"mydir=" & dir & Path.DirectorySeparatorChar})
        GetType(Installer).GetMethod("OnAfterUninstall", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(installer, {New Hashtable})

        Assert.Equal({"notes.txt"}, FilesLeft(dir))
    End Sub
End Class
