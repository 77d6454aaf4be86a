Imports System.IO
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

''' <summary>
''' Starts the database stand-in (stubs/SqlServer/start.sh, built with the solution) on a free port
''' with a fresh data folder, points the program's server setting (TPP_SQL_SERVER) at it, runs
''' statements on it, and stops it and deletes its folder on Dispose. The test projects' fixtures
''' inherit it and add their own databases, tables and rows.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Port As Integer = FreePort()
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "tests-sql-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The folder holding stubs/ and the numbered parts.</summary>
    Public ReadOnly Root As String

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh"))
            dir = dir.Parent
        End While
        If dir Is Nothing Then Throw New FileNotFoundException("stubs/SqlServer/start.sh not found above " & AppDomain.CurrentDomain.BaseDirectory)
        Root = dir.FullName
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SqlServer", "start.sh") & """ " & Port & " """ & DataFolder & """")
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

    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Public Function ConnectionString(ByVal database As String) As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & database & ";User ID=sa;Password="
    End Function

    Public Sub Execute(ByVal database As String, ByVal ParamArray statements() As String)
        Using cn As New SqlConnection(ConnectionString(database))
            cn.Open()
            For Each sql As String In statements
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>Runs sql with values given, in order, to the @names it holds.</summary>
    Public Sub ExecuteWith(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using cn As New SqlConnection(ConnectionString(database))
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Dim names = Regex.Matches(sql, "@\w+").Cast(Of Match)().Select(Function(m) m.Value).Distinct().ToArray()
                For i As Integer = 0 To names.Length - 1
                    cmd.Parameters.AddWithValue(names(i), values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a query on database.</summary>
    Public Function Query(ByVal database As String, ByVal sql As String) As DataTable
        Using cn As New SqlConnection(ConnectionString(database))
            Dim table As New DataTable
            Using da As New SqlDataAdapter(sql, cn)
                da.Fill(table)
            End Using
            Return table
        End Using
    End Function

    ''' <summary>Creates database name from the program's schema script (010 Database/Company.sql, split on GO lines).</summary>
    Public Sub CreateCompanyDatabase(ByVal name As String)
        Execute("master", "CREATE DATABASE " & name)
        Dim script As String = File.ReadAllText(Path.Combine(Root, "010_BELMEVEL", "src", "Database", "Company.sql"))
        Execute(name, Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).Where(Function(b) b.Trim().Length > 0).ToArray())
    End Sub

    ''' <summary>Runs a fixture's own setup; stops the stand-in when it fails.</summary>
    Protected Sub SetUp(ByVal work As Action)
        Try
            work()
        Catch
            StopServer()
            Throw
        End Try
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        StopServer()
    End Sub

    Private Sub StopServer()
        Dim pidFile As String = Path.Combine(DataFolder, "SqlServer.pid")
        If File.Exists(pidFile) Then
            Try
                Dim server As Process = Process.GetProcessById(CInt(File.ReadAllText(pidFile).Trim()))
                server.Kill()
                server.WaitForExit(5000)
            Catch ex As ArgumentException
                ' Already gone.
            End Try
        End If
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
