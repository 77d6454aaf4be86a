Imports System.IO
Imports System.Data.SqlClient

''' <summary>
''' The database stand-in (stubs/SqlServer/start.sh) on its own port with a fresh data folder,
''' a company database made by the program's schema script (010 Database/Company.sql) and opened
''' as the session's active company (CompanyAccount.CurrentCompany), stopped afterwards.
''' </summary>
Public Class CompanyDatabase
    Implements IDisposable

    Public Const Port As Integer = 14393
    Public Const Name As String = "DradTest"
    Private ReadOnly mDataFolder As String = Path.Combine(Path.GetTempPath(), "drad-tests-sql-" & Guid.NewGuid().ToString("N"))
    Private mCompanies As CompanyCollection
    Private mSchemaScript As String

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "stubs", "SqlServer", "start.sh"))
            dir = dir.Parent
        End While
        If dir Is Nothing Then Throw New FileNotFoundException("stubs/SqlServer/start.sh")
        mSchemaScript = Path.Combine(dir.FullName, "010_BELMEVEL", "src", "Database", "Company.sql")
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
            CreateAndOpen()
        Catch
            StopServer()
            Throw
        End Try
    End Sub

    Private Sub CreateAndOpen()
        Execute("master", "CREATE DATABASE " & Name)
        Execute(Name, Text.RegularExpressions.Regex.Split(File.ReadAllText(mSchemaScript), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline).Where(Function(b) b.Trim().Length > 0).ToArray())
        Execute(Name, "INSERT INTO CompanyFeatures (Name, MailingAddress, MaintainCostCentres) VALUES ('Drad Co', 'Pune', 0)")
        mCompanies = New CompanyCollection
        Dim result As eOpenCompanyResult = mCompanies.OpenCompany(Name, True)
        If result <> eOpenCompanyResult.eOCR_OPENED Then Throw New InvalidOperationException("Company not opened: " & result.ToString())
        Singleton.BELMEVELInstance = New TPlusPlusInstance(mCompanies)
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
        mCompanies.Dispose()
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

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of CompanyDatabase)
End Class
