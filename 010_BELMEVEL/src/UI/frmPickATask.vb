' A startup task picker whose link labels each start one setup or database task. Every action link
' reads a command value and an optional "_enabled" flag through QueryStringValue under its own
' key. It acts only when the flag is absent or true and the command is non-empty. Most links then
' pass their key to StartUpWizard.DoDockClick, while the SQL Server Express link opens the command
' value itself in the user's browser. The Open and New Company links instead build a ScreenItem
' for the next screen, and every failure goes to HandleException.
Imports Microsoft.Win32
Imports BELMEVEL.UI

Imports ADODB
Imports BELMEVEL.Windows



Namespace UI
<ColorScheme(ENUM_COLORSCHEME.ecsBELMEVEL_Startup)> _
Friend Class frmPickATask
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MyBase.New must run before InitializeComponent, which creates the controls that the Handles
    ''' clauses below rely on.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    Private Sub frmPickATask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmPickATask_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub frmPickATask_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Left empty because the Click handler below does the work; a LinkLabel raises both events on
    ''' a mouse click.
    ''' </summary>
    Private Sub lnkOpen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkOpen.LinkClicked

    End Sub

    Private Sub lnkOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkOpen.Click
        NavOpen()
    End Sub

    Private Sub lnkNewCompany_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNewCompany.LinkClicked

    End Sub

    Private Sub lnkNewCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkNewCompany.Click
        NavNew()
    End Sub

    Private Sub lnkRestore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRestore.LinkClicked

    End Sub

    ''' <summary>
    ''' The gate is the same as in the other action links, so a change to the flag rules has to be
    ''' made in each handler.
    ''' </summary>
    Private Sub lnkRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkRestore.Click
        Try
            Dim Cmd As String = QueryStringValue("lnkRestore")
            Dim Enabled As String = QueryStringValue("lnkRestore_enabled")

            ' Enabled Nothing or "True" passes and "False" blocks; a value CBool cannot read, such
            ' as "abc", throws and is caught below. A missing or empty Cmd gives Len 0, so nothing
            ' runs. Only the key is passed on, not the Cmd value.
            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                StartUpWizard.DoDockClick("lnkRestore")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try

    End Sub

    Private Sub lnkImport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkImport.LinkClicked

    End Sub

    Private Sub lnkImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkImport.Click
        Try
            Dim Cmd As String = QueryStringValue("lnkImport")
            Dim Enabled As String = QueryStringValue("lnkImport_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                StartUpWizard.DoDockClick("lnkImport")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try

    End Sub


    ''' <summary>
    ''' The new screen is named twice, once as a handler string and once as a Type, so both must be
    ''' changed together; CloseEx is then called on that item.
    ''' </summary>
    Private Sub NavNew()
        Dim out As New ScreenItem
        out.Handler = "frmNMTaskWiz"
        out.Type = GetType(frmNMTaskWiz)
        out.CloseEx()
    End Sub

    ''' <summary>
    ''' Same pattern as NavNew, but the target here is MDIMain.
    ''' </summary>
    Private Sub NavOpen()
        Dim out As New ScreenItem
        out.Handler = "MDIMain"
        out.Type = GetType(MDIMain)
        out.CloseEx()
    End Sub

    ''' <summary>
    ''' The link control's name and its lookup key differ ("lnkSampleData"), so renaming the control
    ''' does not rename the keys it reads.
    ''' </summary>
    Private Sub llbPracticeUsing_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbPracticeUsing.LinkClicked
        Try
            Dim Cmd As String = QueryStringValue("lnkSampleData")
            Dim Enabled As String = QueryStringValue("lnkSampleData_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                StartUpWizard.DoDockClick("lnkSampleData")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Dim Cmd As String = QueryStringValue("InstallSQLServerExpress")
            Dim Enabled As String = QueryStringValue("InstallSQLServerExpress_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                IEBrowser.LaunchUserBrowser(Cmd, "Installing SQL Server Express")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the dock links, this one uses the Cmd value itself as the browser target. The second
    ''' argument is the caption text.
    ''' </summary>
    Private Sub lnkInstallSQLExpress_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkInstallSQLExpress.LinkClicked
        Try
            Dim Cmd As String = QueryStringValue("InstallSQLServerExpress")
            Dim Enabled As String = QueryStringValue("InstallSQLServerExpress_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                IEBrowser.LaunchUserBrowser(Cmd, "Installing SQL Server Express")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same gate as lnkRestore, keyed on "lnkAttachDatabase"; only the key reaches DoDockClick.
    ''' </summary>
    Private Sub lnkAttachDatabase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAttachDatabase.LinkClicked
        Try
            Dim Cmd As String = QueryStringValue("lnkAttachDatabase")
            Dim Enabled As String = QueryStringValue("lnkAttachDatabase_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                StartUpWizard.DoDockClick("lnkAttachDatabase")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Backup follows the same gate; a malformed "lnkBackup_enabled" value is reported through
    ''' HandleException and no backup starts.
    ''' </summary>
    Private Sub lnkBackup_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBackup.LinkClicked
        Try
            Dim Cmd As String = QueryStringValue("lnkBackup")
            Dim Enabled As String = QueryStringValue("lnkBackup_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                StartUpWizard.DoDockClick("lnkBackup")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Detach mirrors attach, with its own key and flag, so either link can be turned off without
    ''' affecting the other.
    ''' </summary>
    Private Sub lnkDetachDatabase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDetachDatabase.LinkClicked
        Try
            Dim Cmd As String = QueryStringValue("lnkDetachDatabase")
            Dim Enabled As String = QueryStringValue("lnkDetachDatabase_enabled")

            If (Enabled Is Nothing OrElse CBool(Enabled) = True) AndAlso Len(Cmd) > 0 Then
                StartUpWizard.DoDockClick("lnkDetachDatabase")
            End If
        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub
End Class
End Namespace
