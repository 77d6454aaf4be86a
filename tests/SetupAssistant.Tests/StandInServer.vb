Imports System.IO

''' <summary>
''' Starts the database stand-in (stubs/SqlServer/start.sh, built with the solution) on its own
''' port with a fresh data folder, points the program's server setting (TPP_SQL_SERVER) at it,
''' and stops it afterwards.
''' </summary>
Public Class StandInServer
    Implements IDisposable

    Public Const Port As Integer = 14394
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "setup-tests-sql-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh"))
            dir = dir.Parent
        End While
        If dir Is Nothing Then Throw New FileNotFoundException("stubs/SqlServer/start.sh not found above " & AppDomain.CurrentDomain.BaseDirectory)
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh") & """ " & Port & " """ & DataFolder & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("Database stand-in did not start: " & output)
        End Using
        Environment.SetEnvironmentVariable("TPP_SQL_SERVER", "127.0.0.1," & Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim pidFile As String = Path.Combine(DataFolder, "SqlServer.pid")
        If File.Exists(pidFile) Then
            Try
                Process.GetProcessById(CInt(File.ReadAllText(pidFile).Trim())).Kill()
            Catch ex As ArgumentException
            End Try
        End If
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of StandInServer)
End Class
