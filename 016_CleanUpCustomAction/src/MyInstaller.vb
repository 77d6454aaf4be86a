Option Strict On
Option Explicit On 
Imports System.IO
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.Security.Principal
Imports System.ServiceProcess

<RunInstaller(True)> Public Class MyInstaller
    Inherits Installer
    Public Sub New()
        MyBase.New()
        ' Mono's installutil hands the installers no Context, so one is read from the command line
        ' (/mydir=...); Mono keeps the leading "/" in the key, hence the trim. InstallUtil on
        ' Windows sets its own Context over this one.
        Context = New InstallContext(Nothing, Array.ConvertAll(Environment.GetCommandLineArgs(), Function(a) a.TrimStart("/"c, "-"c)))
        ' Mono's InstallContext lowercases the values as well; mydir is a path, so it keeps its case.
        For Each a As String In Environment.GetCommandLineArgs()
            If a.TrimStart("/"c, "-"c).StartsWith("mydir=", StringComparison.OrdinalIgnoreCase) Then Context.Parameters("mydir") = a.Substring(a.IndexOf("="c) + 1)
        Next
    End Sub 'New
    Private Sub ShowMessage(ByVal ex As Exception)
    End Sub
    Private Sub MyInstaller_AfterUninstall(ByVal sender As Object, ByVal e As InstallEventArgs) Handles MyBase.AfterUninstall
        ' Separate Try so a failure here still lets the install-folder cleanup run.
        Try
            Dim sdLocalLogDir As String
            sdLocalLogDir = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\T++\"
            If (System.IO.Directory.Exists(sdLocalLogDir)) Then
                System.IO.Directory.Delete(sdLocalLogDir, True)
            End If
        Catch ex As Exception
            ShowMessage(ex)
        End Try

        Try
            Dim sMyDir As String
            sMyDir = Context.Parameters("mydir")

            ' Without a mydir parameter, only the shared folder is removed.
            If (sMyDir Is Nothing) Then
                Return
            End If

            Dim files As String()
            files = System.IO.Directory.GetFiles(sMyDir)

            Try
                ' The path is joined without a separator, so mydir must end with a backslash.
                System.IO.File.Delete(sMyDir & "list.mru")
            Catch ex As Exception
                ShowMessage(ex)
            End Try

            Dim sFileName As String
            Dim fileinf As FileInfo

            For Each sFileName In files
                fileinf = New FileInfo(sFileName)
                ' Lowercased so the prefix test also matches names like LOG_1.TXT.
                If (fileinf.Name.ToLower().StartsWith("log_") OrElse fileinf.Name.ToLower().StartsWith("belmevel-log")) Then
                    ' Caught per file so one locked file doesn't stop the rest.
                    Try
                        fileinf.Delete()
                    Catch ex As Exception
                        ShowMessage(ex)
                    End Try
                End If
            Next

        Catch ex As Exception
            ShowMessage(ex)
        End Try
    End Sub
End Class
