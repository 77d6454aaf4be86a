Imports System.IO
Imports System.Data.SqlClient

''' <summary>
''' Starts the database stand-in (stubs/SqlServer/start.sh, built with the solution) on its own
''' port with a fresh data folder, points the program's server setting (TPP_SQL_SERVER) at it,
''' creates the company database TestCo, and stops the stand-in afterwards.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public Const Port As Integer = 14391
    Public Const CompanyDatabase As String = "TestCo"
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "core-tests-sql-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim startScript As String = FindStartScript()
        Dim psi As New ProcessStartInfo("bash", """" & startScript & """ " & Port & " """ & DataFolder & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("Database stand-in did not start: " & output)
        End Using
        Environment.SetEnvironmentVariable("TPP_SQL_SERVER", "127.0.0.1," & Port)

        Execute("master", "CREATE DATABASE " & CompanyDatabase)
        Execute(CompanyDatabase,
            "CREATE TABLE Users (UserID INT PRIMARY KEY, Username NVARCHAR(100), Password NVARCHAR(100), Admin NVARCHAR(1), Authentication INT)",
            "CREATE TABLE tblActiveUsers (UserID INT, HostName NVARCHAR(100))",
            "CREATE TABLE CompanyFeatures (Name NVARCHAR(100), MailingAddress NVARCHAR(400), MaintainCostCentres BIT)",
            "CREATE TABLE gemSecurity (WindowID NVARCHAR(50), WindowText NVARCHAR(100), ParentWindowID NVARCHAR(50), SecurityLevel INT, WindowDescription NVARCHAR(200))")
        Dim cPublic As New PublicFunctions
        ExecuteWith(CompanyDatabase, "INSERT INTO Users (UserID, Username, Password, Admin, Authentication) VALUES (1, @u, @p, '1', 0)",
                    cPublic.Encrypt("admin"), cPublic.Encrypt("secret"))
        ExecuteWith(CompanyDatabase, "INSERT INTO CompanyFeatures (Name, MailingAddress, MaintainCostCentres) VALUES (@n, @a, 1)",
                    "Test Company", "1 Main Road" & vbCrLf & "Pune")
        Execute(CompanyDatabase,
            "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('W_LEDGER', 'Ledger', 1)",
            "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('W_NONE', 'Locked', 0)")
    End Sub

    Private Shared Function FindStartScript() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing
            Dim candidate As String = Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh")
            If File.Exists(candidate) Then Return candidate
            dir = dir.Parent
        End While
        Throw New FileNotFoundException("stubs/SqlServer/start.sh not found above " & AppDomain.CurrentDomain.BaseDirectory)
    End Function

    Private Shared Function ConnectionString(ByVal database As String) As String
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

    Public Sub ExecuteWith(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object)
        Using cn As New SqlConnection(ConnectionString(database))
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Dim names() As String = {"@u", "@p", "@n", "@a"}
                Dim i As Integer = 0
                For Each name As String In names
                    If sql.Contains(name) Then
                        cmd.Parameters.AddWithValue(name, values(i))
                        i += 1
                    End If
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim pidFile As String = Path.Combine(DataFolder, "SqlServer.pid")
        If File.Exists(pidFile) Then
            Try
                Process.GetProcessById(CInt(File.ReadAllText(pidFile).Trim())).Kill()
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

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
