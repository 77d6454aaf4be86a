Imports System.IO
Imports System.Data.SqlClient

''' <summary>
''' The database stand-in (stubs/SqlServer/start.sh) on its own port with a fresh data folder and
''' a company database made by the program's schema script (010 Database/Company.sql); the
''' program's ADODB reaches it through TPP_SQL_SERVER. Stopped afterwards.
''' </summary>
Public Class CompanyDatabase
    Implements IDisposable

    Public Const Port As Integer = 14431
    Public Const Name As String = "BridgeTest"
    Private ReadOnly mDataFolder As String = Path.Combine(Path.GetTempPath(), "bridge-tests-sql-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh"))
            dir = dir.Parent
        End While
        If dir Is Nothing Then Throw New FileNotFoundException("stubs/SqlServer/start.sh")
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh") & """ " & Port & " """ & mDataFolder & """")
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
            Execute("master", "CREATE DATABASE " & Name)
            Dim script As String = File.ReadAllText(Path.Combine(dir.FullName, "010_BELMEVEL", "src", "Database", "Company.sql"))
            Execute(Name, Text.RegularExpressions.Regex.Split(script, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline).Where(Function(b) b.Trim().Length > 0).ToArray())
        Catch
            StopServer()
            Throw
        End Try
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

    ''' <summary>The rows of a query on the company database.</summary>
    Public Function Query(ByVal sql As String) As DataTable
        Using cn As New SqlConnection("Data Source=127.0.0.1," & Port & ";Initial Catalog=" & Name & ";User ID=sa;Password=")
            Dim table As New DataTable
            Using da As New SqlDataAdapter(sql, cn)
                da.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        StopServer()
    End Sub

    Private Sub StopServer()
        Dim pidFile As String = Path.Combine(mDataFolder, "SqlServer.pid")
        If File.Exists(pidFile) Then
            Try
                Process.GetProcessById(CInt(File.ReadAllText(pidFile).Trim())).Kill()
            Catch ex As ArgumentException
            End Try
        End If
        Try
            Directory.Delete(mDataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
