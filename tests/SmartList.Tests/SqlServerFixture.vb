Imports System.IO
Imports System.Data.SqlClient

' The windows and the stand-ins' GDI+ calls are not safe to run side by side under Mono.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the database stand-in (stubs/SqlServer/start.sh) on its own port with a fresh data
''' folder, points the program's server setting (TPP_SQL_SERVER) at it, creates the company
''' database SLTest, makes it the session's company database, and stops the stand-in afterwards.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public Const Port As Integer = 14411
    Public Const CompanyDatabase As String = "SLTest"
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "smartlist-tests-sql-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh"))
            dir = dir.Parent
        End While
        If dir Is Nothing Then Throw New FileNotFoundException("stubs/SqlServer/start.sh not found")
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
        Try
            Execute("master", "CREATE DATABASE " & CompanyDatabase)
        Catch ex As SqlException When ex.Message.Contains("already exists")
            ' A stand-in left running on this port keeps its database; the tests recreate their tables.
        End Try
        BELMEVEL.UtilityGlobals.gCompany.Database = CompanyDatabase
    End Sub

    Public Sub Execute(ByVal database As String, ByVal ParamArray statements() As String)
        Using cn As New SqlConnection("Data Source=127.0.0.1," & Port & ";Initial Catalog=" & database & ";User ID=sa;Password=")
            cn.Open()
            For Each sql As String In statements
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim pidFile As String = Path.Combine(DataFolder, "SqlServer.pid")
        If File.Exists(pidFile) Then
            Try
                Dim server = Process.GetProcessById(CInt(File.ReadAllText(pidFile).Trim()))
                server.Kill()
                server.WaitForExit(5000)
            Catch ex As ArgumentException
            End Try
        End If
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
