' The main MDI window of the program: it hosts every child screen, builds the menus, registers the
' hot keys and titles itself after the open company and the active screen. MDIMain_Load publishes
' the window to other parts, runs the startup checks and, once the user's role is authorised,
' builds menus, hot keys, state and the backup timer. LoadScheduledTasks starts a one-minute timer
' that queues the scheduled-task check onto the thread pool; the reminders and backups it raises
' come back on that thread and are marshalled to the UI thread with BeginInvoke. Closing asks for
' confirmation, stops the backup timer and finalises the database. Closed detaches the task
' handlers and stops both timers. DefInstance keeps one shared instance, which other screens reach
' and which IsOnlyHomePageOpened reads.
#Region "Imports"
Imports VSMSG
Imports BELMEVEL.UtilityLibrary
Imports BELMEVEL.Transaction
Imports BELMEVEL.Transaction.TxnResources
Imports BELMEVEL.Resources
Imports System.Drawing.Printing
Imports System.Threading
Imports BELMEVEL.DataSync
Imports BELMEVEL.DataSync.Resources
Imports TPlusPlus = BELMEVEL.Resources.TPlusPlus
Imports System.Security.Principal
Imports BELMEVEL.Extension
Imports System.Net
Imports System.IO
Imports System.Text
Imports BELMEVEL.Reports
Imports BELMEVEL.Reports.Resources
Imports BELMEVEL.SmartList
Imports BELMEVEL.UI.DataSyncInterface
Imports BELMEVEL.DSLicense
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Drawing
Imports Syncfusion.Grouping
Imports Syncfusion.Collections
#End Region
Namespace UI

Partial Public Class MDIMain
    Inherits HotKeyForm
    Implements IHome

#Region "Member Variables"
    ''' <summary>
    ''' Read only through DefInstance, by IsOnlyHomePageOpened; while it is Nothing that check
    ''' reports False.
    ''' </summary>
    Private MDIClientctrl As Form
    Private IsClientOpen As Boolean
    Private IsDownloadingData As Boolean
    Private lIdleTime As Long
    Private msg As Integer
    Private SingleInstance As System.Threading.Mutex
    Private cnt As Integer
    ''' <summary>
    ''' Backing field of DefInstance; it holds the window that the shared property hands out.
    ''' </summary>
    Private Shared m_DefInstance As MDIMain

#End Region

    Public Delegate Sub LoadMain()

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' InitializeComponent must run before anything touches the designer's controls, since it is
    ''' what creates them and sets their handlers.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

    ''' <summary>
    ''' Hands out one shared window: a new one is made when none exists yet or when the last one was
    ''' disposed by closing. Code that needs "the" main window, such as IsOnlyHomePageOpened,
    ''' MDIMain_Closing and the FormClosing backup, compares against or reads this instance.
    ''' </summary>
    Public Shared Property DefInstance() As MDIMain
        Get
            ' IsDisposed matters because a closed form keeps its reference; without the check a
            ' caller would get a dead window.
            If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then
                m_DefInstance = New MDIMain
            End If
            Return m_DefInstance
        End Get
        Set(ByVal value As MDIMain)
            ' The setter replaces the shared instance outright, so a window assigned here becomes
            ' the one that MDIMain_Closing and FormClosing treat as the default.
            m_DefInstance = value
        End Set
    End Property

#Region "Private Methods"
#Region "Subroutine for timer"


    <DebuggerHidden()> _
    Private Sub ProtocolResponder()
    End Sub

    <DebuggerHidden()> _
    Private Function GetUniqueIdentifier() As String
        Return "1"
    End Function

    <DebuggerHidden()> _
    Private Sub BoostPriority()
    End Sub

#End Region

    ''' <summary>
    ''' Tick handler of tmr, attached in LoadScheduledTasks; the timer fires once a minute and each
    ''' tick hands the task check to the thread pool.
    ''' </summary>
    Private Sub OnTimerTasks(ByVal sender As Object, ByVal e As System.EventArgs)
#If DEBUG Then
        ' In debug builds the automatic backup timer is switched off at the first task tick, so
        ' backups do not run while debugging.
        Me.tmrAutoBackup.Enabled = False

#End If
        Call CreatePool()
    End Sub
    ''' <summary>
    ''' Queuing onto the thread pool lets the tick return at once, so a slow task check does not
    ''' freeze the window. Each tick queues a new work item, so a check that takes longer than a
    ''' minute can overlap the next one.
    ''' </summary>
    Private Sub CreatePool()
        Dim myCallBack As New WaitCallback(AddressOf CallBackFunction)
        System.Threading.ThreadPool.QueueUserWorkItem(myCallBack)
    End Sub
    Private Sub CallBackFunction(ByVal state As Object)
        ' Runs on a pool thread. Any reminder or backup event raised from here reaches
        ' HandleReminder and HandleBackUp on that same thread, which is why both marshal to the UI
        ' thread with BeginInvoke.
        Call BELMEVELLib_Tasks.CheckRunningTasks()
    End Sub

    ''' <summary>
    ''' Load Tasks to be executed periodically
    ''' </summary>
    ''' <remarks>
    ''' Tasks added are Messages, Email, BackUp etc.
    ''' </remarks>
    Friend Sub LoadScheduledTasks()
        ' The handlers are attached before the timer starts so that events raised by the first
        ' check have a listener. MDIMain_Closed detaches them again.
        AddHandler BELMEVEL.Events.ShowReminder, AddressOf HandleReminder
        AddHandler BELMEVEL.Events.BackUp, AddressOf HandleBackUp
        With Me.tmr
            ' 60000 ms is one minute between task checks.
            .Interval = 60000
            .Enabled = True
            ' Each call attaches the handlers anew, so calling this a second time would make every
            ' tick queue the task check twice.
            AddHandler .Tick, AddressOf OnTimerTasks
            .Start()
        End With
        ' The update check only starts a background thread when the machine is online.
        ' SyncShortcuts has no body.
        Call InternetUpdates()
        Call SyncShortcuts()
    End Sub

#Region "Multi Language Support"
#Region "Image Path for MDI Form controls"

    ''' <summary>
    ''' Loads customizations to controls after the form is shown
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub LoadCustomizations()
        AddHandler bbiMyTplusplus.ItemClick, AddressOf GotoMyTplusplus
        AddHandler MoneyToolbar.ButtonClick, AddressOf MoneyToolBar_ButtonClick
        ' Depends on LoadImagesForControls having already replaced Images with an ImageList; the
        ' cast fails otherwise, and MDIMain_Load keeps that order. With the icon added there at
        ' index 0, these two land at indexes 1 and 2.
        With CType(Me.BarManager1.Images, ImageList).Images
            .Add(Resources.LoadIcon("NetworkInternetSmall.ico"))
            .Add(Resources.LoadIcon("Mnu_Downarrow.ico"))
        End With
    End Sub

    ''' <summary>
    ''' Load images for controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadImagesForControls()
        'bbiMyTplusplus
        Dim barImages As New ImageList
        ' Index 0 of the new list; bbiMyTplusplus.ImageIndex below relies on that position.
        barImages.Images.Add(Resources.LoadIcon("mytpp.ico")) '0
        ' Assigning a new list replaces any images the designer put on the bar manager, so later
        ' additions start from this single icon.
        Me.BarManager1.Images = barImages
        bbiMyTplusplus.ImageIndex = 0

    End Sub
#End Region

#End Region


#Region "Tasks Implementations "

    Private Sub ShowNavigationMenu(ByVal IsBack As Boolean)

    End Sub
    Private Sub GotoForm(ByVal f As Form)
        ' Only brings an already open screen of the same type to the front; when none is open,
        ' nothing is shown.
        Call IsFormOpen(f.GetType, True)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, since SetInternetCheckThread reaches it through BeginInvoke; the
    ''' connectivity test itself therefore runs on the UI thread too.
    ''' </summary>
    Private Sub SetInternetConnectionStatus()
        ' The colour is reset on every call, so the label always shows in black whichever branch
        ' is taken.
        lblInternetConnectionStatus.ForeColor = Color.Black
        If IsConnectedToInternet() Then
            lblInternetConnectionStatus.Image = My.Resources.Connection
            lblInternetConnectionStatus.Text = "Connected To Internet."
        Else
            lblInternetConnectionStatus.Image = My.Resources.NoConnection
            lblInternetConnectionStatus.Text = "Not Connected To Internet..."
        End If
    End Sub

    Private Sub lblInternetUpdates_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblInternetUpdates.MouseEnter
        lblInternetUpdates.Font = New Font(lblInternetUpdates.Font, FontStyle.Underline)
    End Sub

    Private Sub lblInternetUpdates_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblInternetUpdates.MouseLeave
        lblInternetUpdates.Font = New Font(lblInternetUpdates.Font, FontStyle.Regular)
    End Sub

    Private Sub lblInternetUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInternetUpdates.Click
        Try
            ' appdir already ends with a directory separator and the folder constant ends with a
            ' backslash, so the package is read from the startup folder's Updates subfolder as
            ' updates.dtl.
            Dim DirPath As String = appdir & gConDownloadUpdatesDir
            Dim clientDTLFilePath As String = DirPath & "updates.dtl"
            ' UnzipFile returns False when the package is missing or is not a valid zip. In that
            ' case nothing is installed, but the label is still hidden below.
            If UnzipFile(clientDTLFilePath) Then
                Dim clientInstallerPath As String = DirPath & "TPlusPlusSetup.exe"
                ' The package is deleted once it has been extracted and before the user is asked,
                ' so a later click does not extract it again.
                File.Delete(clientDTLFilePath)
                If File.Exists(clientInstallerPath) Then
                    Dim answer As String = _
                    BELMEVELMessageBox.Show("New updates for TPlusPlus were downloaded. To take effect of the updates the application restart is required." & _
                                    vbCrLf & "Do you want to install the newly downloaded updates now ?", "Install New Updates", jkmessageboxbuttons.YesNo, jkMessageBoxIcon.Question)
                    If answer = vsDialogReturn.VbYes Then
                        ' Application.Exit raises FormClosing on the open forms, so the exit and
                        ' save questions still appear; answering No keeps the window open while
                        ' the installer runs.
                        System.Diagnostics.Process.Start(clientInstallerPath)
                        Application.Exit()
                    End If
                End If
            End If
            ' The link is hidden whether the user installed, declined, or there was no package. An
            ' exception skips this step and leaves the link visible.
            lblInternetUpdates.Visible = False
        Catch ex As Exception
            DisplayException(ex)
        End Try
    End Sub

    Private Sub InternetUpdates()
        If BELMEVEL.Resources.IsConnectedToInternet() Then
            SetInternetCheckThread()
        End If
    End Sub

    ''' <summary>
    ''' Downloads the page at url and returns its body, always decoded as UTF-8 whatever charset the
    ''' server states. Any failure, such as a bad address, a network error or an HTTP error status,
    ''' is swallowed and returns an empty string, so callers cannot tell a failure from an empty
    ''' page.
    ''' </summary>
    Friend Function getPage(ByVal url As String) As String
        Dim httpReq As HttpWebRequest
        Dim httpResp As HttpWebResponse
        Dim uriNew As Uri
        Dim respStream As Stream
        Dim strmReader As StreamReader
        Dim sPage As String = ""

        Try

            uriNew = New Uri(url)  'Create Uri object.
            httpReq = CType(WebRequest.Create(uriNew), HttpWebRequest)  'Create the request.
            httpResp = CType(httpReq.GetResponse(), HttpWebResponse)  'Get the response 
            respStream = httpResp.GetResponseStream  'Get the response stream
            Dim ec As Encoding  'Use a StreamReader and Encoding objects to read the stream
            ec = System.Text.Encoding.GetEncoding("utf-8")
            strmReader = New StreamReader(respStream, ec)
            sPage = strmReader.ReadToEnd  'Read the response stream
            Return sPage

        Catch exp As Exception
        End Try
        Return sPage
    End Function

#End Region


#Region "Bottom Bar"
#Region "Private Members "


#End Region
    <DebuggerHidden()> _
    Private Sub InitBottomBar()
        ' A placeholder only: MDIMain_Load calls SetInternetConnectionStatus right after this,
        ' which overwrites it with the real state.
        lblInternetConnectionStatus.Text = "Not Connected To Internet"
    End Sub

#End Region

#Region "MDI Main Form Events"

    ''' <summary>
    ''' The values travel in HotKey.Tag and are cast back in hotKey_Pressed. Counting from None = 0,
    ''' Home is 1 and CloseAllWindows is 12. Only the galleries, Customize, Print and the two close
    ''' commands are registered in RegisterHotKeys.
    ''' </summary>
    Private Enum Accelerators
        None = 0
        Home
        Back
        Forward
        ReportsGallery
        MastersGallery
        VouchersGallery
        Help
        Search
        Customize
        Print
        CloseWindow
        CloseAllWindows
    End Enum

    ''' <summary>
    ''' Closing runs in stages. First comes the exit question; then the backup timer is stopped and
    ''' the scheduled-task check runs; then the save question follows. The database is finalised
    ''' only when the default window is closing and nothing cancelled the close.
    ''' </summary>
    Private Sub MDIMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim r As vsDialogReturn = vsDialogReturn.VbNo

            ' Any answer other than No lets the close go on to the next stage.
            r = BELMEVELMessageBox.Show(CWarnConfirmExit, CCaptionWarning, jkmessageboxbuttons.YesNo, jkMessageBoxIcon.Warning)
            If r = vsDialogReturn.VbNo Then
                e.Cancel = True
            Else
                ' The backup timer is stopped before the checks, so no tick can start a backup
                ' while the window is closing.
                tmrAutoBackup.Stop()
                ' A non-empty result from the scheduled-task check is written to the log as an
                ' exception and blocks the close, with no message to the user.
                Dim str As String = BELMEVEL.Resources.CheckAutoRunScheduleTasks
                If str <> "" Then
                    Resources.WriteLogEntry(Resources.GetExceptionDetails(New Exception(str)))
                    e.Cancel = True
                Else
                    ' The second question decides: declining it cancels the close, and the
                    ' database is then not finalised.
                    e.Cancel = Not BELMEVELMessageBox.Show(cregisteruserSave, CCaptionConfirm, jkmessageboxbuttons.YesNo, jkMessageBoxIcon.Question)
                    'The company closes only once the user has said Yes
                    If Not e.Cancel AndAlso Me Is DefInstance Then BackupData(e)
                End If
            End If
        Catch ex As Exception
            DisplayException(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Ctrl+Alt+F1 opens or raises the About box and Ctrl+F1 opens the general help topic. F1 alone
    ''' and other modifier combinations do nothing here.
    ''' </summary>
    Private Sub MDIMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case e.KeyCode.F1
                If e.Alt And e.Control Then
                    Call BELMEVELApplication_OnAboutForm(Nothing, Nothing)
                ElseIf e.Control Then
                    Call ShowHelp(BELMEVEL.Resources.CCaptionTPlusPlus)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Load runs in a fixed order: the window is published, the checks run, the authorised setup
    ''' follows, then the help pane, images, status bar and caption. Any exception stops the
    ''' remaining steps and is shown to the user.
    ''' </summary>
    Friend Sub MDIMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Get windows handle of this form
        Try

            ' Other parts reach the main window through these references, so they are set before
            ' anything else can open a child.
            BELMEVEL.Masters.WindowView.HomeModule = Me
            BELMEVEL.Reports.App.MainForm = Me
            ' Get_DB_Handle returns 0 when there is no instance or company list.
            mDBHandle = Get_DB_Handle
            mWindowsHandle = Get_Windows_Handle(Me)
            ' The MDI client area is undocked and moved 190 pixels from the left edge rather than
            ' filling the window.
            MdiClient1.Dock = DockStyle.None
            MdiClient1.Location = New Point(0, 0)
            MdiClient1.BringToFront()
            MdiClient1.Left = 190
            ' First() throws if the form has no MdiClient control; the Catch below then shows that
            ' error and the rest of Load is skipped.
            Me.Controls.OfType(Of MdiClient)().First().BringToFront()

            CheckWarnInfo()
            CheckConnection()
            CheckStateIndex()

            CheckTaskAddMissing()
            ' The cloud synchronisation check runs only for a cloud-held company; the true
            ' argument is passed as its silent flag.
            If mCloudDb Then CheckSyncDB(True)
            mblnDropDatabase = False
            CheckConfigFile()
            SetUserFeatureSetForBELMEVEL()
            SetClientFeatureSetForBELMEVEL()
            CheckWritingFiles()
            ' SetUserFeatureSetForBELMEVEL has just set AllAuthorized, so this block runs. Any
            ' other status would leave the window without menus, hot keys or a backup timer, and
            ' the permission would stay Denied.
            If mBELMEVELAuthorized = UserRoleAuthStatus.AllAuthorized Then
                RegisterHotKeys()
                ConstructAndMergeMenus()
                Call RestoreState()
                SyncHelpWithActiveWindow()
                BACKUPDIR()
                ' GetAutoBackupInterval returns 60000, so the backup timer ticks every minute. The
                ' day-based test lives in HasToAutoBackup.
                tmrAutoBackup.Interval = GetAutoBackupInterval()
                tmrAutoBackup.Enabled = True
                Call SyncFirstRunPage()
                ' The flag limits the startup backup check to once per window instance, even if
                ' Load runs again.
                If Not mIsBackupChecked Then
                    mIsBackupChecked = True
                    CheckAutoBackup()
                End If
                mPer = enumPermission.Granted
            End If
            BELMEVEL.UI.Resources.IsHomePageBlocked = False
            ' The side bar holds the help task pane.
            bbiTaskPaneHelp.Checked = True
            ' The help task pane is opened checked, matching bbiTaskPaneHelp just above.
            WinForm.OpenHelpTaskPane(True)
            ' The ImageList must be in place before LoadCustomizations adds to it, so these two
            ' calls cannot swap places.
            LoadImagesForControls()
            LoadCustomizations()
            InitBottomBar()
            ' Replaces the placeholder text set by InitBottomBar with the real connection state.
            SetInternetConnectionStatus()
            If mCloudDb Then
                SetTowerPopupStrip()
                CheckDataSyncStatus()
            End If
            LoadBELMEVELUserImage()
            SetCaptions()
            Me.BarAndDockingController1.PaintStyleName = "Office2003"
            If mCloudDb Then
                ' The Save to Live Office button is added to the toolbar only for a cloud-held
                ' company.
                MoneyToolbar.AddCustomButton(btnSaveLiveOffcie)
            End If
        Catch ex As Exception
            Call DisplayException(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each HotKey carries its Accelerators value in Tag, which hotKey_Pressed reads back. Home,
    ''' Back, Forward, Help and Search are not registered, so those cases are never reached through
    ''' a key.
    ''' </summary>
    Private Sub RegisterHotKeys()

        Dim kb As HotKey
        'Alt R
        kb = New HotKey(Keys.R, True, False, False, True)
        kb.Tag = Accelerators.ReportsGallery
        Me.RegisterHotKey(kb)
        'Alt M
        kb = New HotKey(Keys.M, True, False, False, True)
        kb.Tag = Accelerators.MastersGallery
        Me.RegisterHotKey(kb)
        'Alt T
        kb = New HotKey(Keys.T, True, False, False, True)
        kb.Tag = Accelerators.VouchersGallery
        Me.RegisterHotKey(kb)
        'F12: the active report's options dialog
        kb = New HotKey(Keys.F12, False, False, False, True)
        kb.Tag = Accelerators.Customize
        Me.RegisterHotKey(kb)
        'Ctrl+P: the active report's print preview
        kb = New HotKey(Keys.P, False, True, False, True)
        kb.Tag = Accelerators.Print
        Me.RegisterHotKey(kb)
        'Alt W, Ctrl+Alt W: close the active window, all windows (as hot keys they come also from a report's grid, which keeps the other keys)
        kb = New HotKey(Keys.W, True, False, False, True)
        kb.Tag = Accelerators.CloseWindow
        Me.RegisterHotKey(kb)
        kb = New HotKey(Keys.W, True, True, False, True)
        kb.Tag = Accelerators.CloseAllWindows
        Me.RegisterHotKey(kb)
    End Sub

    ''' <summary>
    ''' With no body, the function returns False, the default for Boolean.
    ''' </summary>
    Friend Function CanNavigateAway() As Boolean

    End Function

    Friend Function CloseOnNavigation(ByVal index As Integer) As Boolean

        Return False

    End Function
    ''' <summary>
    ''' -1 stands for no particular window; the overload it calls returns False for every index.
    ''' </summary>
    Friend Function CloseOnNavigation() As Boolean
        Return CloseOnNavigation(-1)
    End Function

    ''' <summary>A master screen of sWID is about to open over the main window: the main window comes to the front.</summary>
    Public Sub ShowHomeModule(ByVal sWID As String) Implements IHome.ShowHomeModule
        ' Only raises the main window; sWID is not used.
        Activate()
    End Sub

    ''' <summary>A screen has closed: the home page reads the company's data again.</summary>
    Public Sub UpdateHomeModule() Implements IHome.UpdateHomeModule
        ' The home page reloads only when it exists and has not been closed, so an update before
        ' it is first shown does nothing.
        If HomePage IsNot Nothing AndAlso Not HomePage.IsDisposed Then HomePage.LoadForm()
    End Sub

    ''' <summary>
    ''' The masters' access check (013 GeneralValidation.VerifySecurity, MasterFactory): a SecurityException when the open
    ''' company's security (Tools > Security) does not let the user create, alter or delete (ModeCA) in the window of sWID;
    ''' with no company open everything is allowed.
    ''' </summary>
    Public Sub VerifyAccess(ByVal sWID As String, ByVal ModeCA As eSaveModeType)
        ' Nothing is checked when there is no instance or no open company, so the call returns
        ' normally.
        If BELMEVELInstance Is Nothing OrElse BELMEVELInstance.Company Is Nothing Then Exit Sub
        Dim info As ISecurityInfo = BELMEVELInstance.Company.GetSecurity(sWID)
        Dim allowed As Boolean
        ' A mode other than the three listed leaves allowed False, so it is always refused. For
        ' example, Alter with AllowAlter False throws "Access denied: Alter".
        Select Case ModeCA
            Case eSaveModeType.Create : allowed = info.AllowCreate
            Case eSaveModeType.Alter : allowed = info.AllowAlter
            Case eSaveModeType.Delete : allowed = info.AllowDelete
        End Select
        If Not allowed Then Throw New System.Security.SecurityException("Access denied: " & ModeCA.ToString())
    End Sub

    ''' <summary>
    ''' Reached from the Case Else of hotKey_Pressed. Any value other than the three galleries
    ''' leaves gallery as Nothing and returns without effect.
    ''' </summary>
    Private Sub ProcessNavigateCommand(ByVal accl As Accelerators)
        Dim gallery As Form = Nothing
        Select Case accl
            Case Accelerators.MastersGallery
                gallery = BELMEVEL.UI.MasterForm.DefInstance
            Case Accelerators.VouchersGallery
                gallery = BELMEVEL.UI.TransactionForm.DefInstance
            Case Accelerators.ReportsGallery
                gallery = ReportForm.DefInstance
        End Select
        If gallery Is Nothing Then Exit Sub
        ' MdiParent is set on every call, so a gallery's single instance always opens inside this
        ' window.
        gallery.MdiParent = Me
        gallery.Show()
        gallery.Activate()
    End Sub

    ''' <summary>
    ''' Also fires with no active child when the last screen closes; SetCaptions then falls back to
    ''' the program and company title.
    ''' </summary>
    Private Sub MDIMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MdiChildActivate

        Cursor.Current = Cursors.WaitCursor
        Call SyncHelpWithActiveWindow()
        Call SetCaptions()
        ' The caption follows the active screen's title, also when the screen retitles itself (a report once it has run).
        If Me.ActiveMdiChild IsNot Nothing Then
            ' Removing before adding keeps exactly one handler on a screen that is activated
            ' again. Removing a handler that is not attached does nothing. Screens activated
            ' earlier keep theirs, which is why ActiveScreen_TextChanged checks the sender.
            RemoveHandler Me.ActiveMdiChild.TextChanged, AddressOf ActiveScreen_TextChanged
            AddHandler Me.ActiveMdiChild.TextChanged, AddressOf ActiveScreen_TextChanged
        End If
        If BELMEVEL.Resources.IsConnectedToInternet Then
            If Me.ActiveMdiChild IsNot Nothing Then
                ' The connection label refreshes only when one of the two tracker screens becomes
                ' active and the machine is online.
                If Me.ActiveMdiChild Is BELMEVEL.UI.TaskTrackerForm.DefInstance Or Me.ActiveMdiChild Is BELMEVEL.UI.TowerTracker.DefInstance Then
                    Call SetInternetCheckThread()
                End If
            End If
        End If
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub SyncHomePage(ByVal state As Object)
    End Sub

    Private Sub SyncShortcuts()
    End Sub

    Private Sub SyncHelpWithActiveWindow()
    End Sub
    ''' <summary>
    ''' Asks only on a window that is not the shared DefInstance. The default window's exit question
    ''' comes from FormClosing.
    ''' </summary>
    Private Sub MDIMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Me IsNot DefInstance Then
            Dim r As Boolean = BELMEVELMessageBox.Show(CWarnConfirmExit, CCaptionWarning, jkmessageboxbuttons.YesNo, jkMessageBoxIcon.Question)
            ' Assigns the comparison result: a False answer cancels the close.
            e.Cancel = r = False
        End If
    End Sub

    ''' <summary>
    ''' Callers pass Nothing for an automatic backup: tmrAutoBackup_Tick, CheckAutoBackup and
    ''' HandleBackUp do so, and the company stays open. Passing the closing event's arguments
    ''' finalises the database instead.
    ''' </summary>
    Private Sub BackupData(ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            ' The argument is only tested for Nothing; its Cancel flag is never read or changed
            ' here.
            If e Is Nothing Then
                'Automatic backup: the company stays open
                WindowFactory.BackupCompany()
                Exit Sub
            End If
            'Closing the Database
            Call BELMEVELLib_Tasks.FinalizingDb()
        Catch ex As Exception
            ' Errors are shown but not rethrown, so a failed finalisation does not stop the window
            ' from closing.
            DisplayException(ex)
        End Try
    End Sub
#End Region
#Region "Form WndProc subroutine"
    ''' <summary>
    ''' Every message goes straight to the base window procedure; nothing is intercepted.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)

    End Sub
#End Region
#Region "Save State of MDI form "
    Private Sub SaveState()

    End Sub
#End Region

    ''' <summary>
    ''' When the active screen is a help window that has a table of contents, the toolbar's Help
    ''' button shows that table of contents. Otherwise it opens the program's main help topic.
    ''' </summary>
    Friend Sub MoneyToolBar_HelpClick()
        If (Not (Me.ActiveMdiChild Is Nothing)) Then
            If (TypeOf (Me.ActiveMdiChild) Is HelpForm) Then
                If CType(Me.ActiveMdiChild, HelpForm).ShowTOC Then
                    CType(Me.ActiveMdiChild, HelpForm).ShowTOCForm(True)
                    Return
                End If
            End If
        End If
        ShowHelp(CCaptionTPlusPlus)
    End Sub
    ''' <summary>
    ''' Routes the toolbar's button keys. A key not listed is ignored, and the Book and Stamp
    ''' handlers have no body.
    ''' </summary>
    Friend Sub MoneyToolBar_ButtonClick(ByVal Key As String)
        Select Case Key
            Case "Home"
                Call ShowHomePage(Nothing, Nothing)
            Case "Calc"
                Call ShowCalculator(Nothing, Nothing)
            Case "Book"
                Call ShowNotebook(Nothing, Nothing)
            Case "Stamp"
                Call ShowStamps(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' True only when the default window's client form has exactly one child and that child is the
    ''' home page. No client form, no children, or any other first child gives False.
    ''' </summary>
    Private Function IsOnlyHomePageOpened() As Boolean
        IsOnlyHomePageOpened = False
        If MDIMain.DefInstance.MDIClientctrl IsNot Nothing Then
            If MDIMain.DefInstance.MDIClientctrl.MdiChildren.Length <> 0 Then
                If TypeOf (MDIMain.DefInstance.MDIClientctrl.MdiChildren(0)) Is HomePageForm Then
                    If MDIMain.DefInstance.MDIClientctrl.MdiChildren.Length = 1 Then
                        IsOnlyHomePageOpened = True
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' The argument is not used. Both galleries are brought to the front if open, the transaction
    ''' gallery last, so it ends up on top.
    ''' </summary>
    Friend Sub ResetMenu(ByVal b As Boolean)

        Call IsFormOpen(GetType(BELMEVEL.UI.MasterForm), True)
        Call IsFormOpen(GetType(BELMEVEL.UI.TransactionForm), True)
    End Sub

    Private Sub AutoClosePanes(ByVal t As Type)


    End Sub
    Private Function ActivatePane(ByVal t As Type) As Boolean

        Return False
    End Function

    Public Function TaskPane(ByVal str As String) As Boolean
        Return False
    End Function

    ''' <summary>A backup task's time has come (raised on the task thread): the company is backed up.</summary>
    Private Sub HandleBackUp(ByVal sender As BELMEVEL.Task)
        ' The backup runs on the UI thread through BeginInvoke, which needs the window's handle;
        ' MDIMain_Closed detaches this handler before the window goes.
        BeginInvoke(New MethodInvoker(Sub() BackupData(Nothing)))
    End Sub

    Private Sub HandleEmails(ByVal sender As BELMEVEL.Task)
    End Sub
    ''' <summary>A reminder's time has come (raised on the task thread): it is shown over the main window.</summary>
    Private Sub HandleReminder(ByVal sender As BELMEVEL.Task, ByVal Trigger As BELMEVEL.DSTasks.TriggersRow)
        ' The reminder reads the task name, plus its comment on a new line when the comment is not
        ' null. The text is built on the task thread, before marshalling.
        Dim text As String = sender.Row.TaskName & If(sender.Row.IsCommentNull, "", vbCrLf & sender.Row.Comment)
        ' Passing Me as owner keeps the reminder box in front of the main window.
        BeginInvoke(New MethodInvoker(Sub() MessageBox.Show(Me, text, "Reminder", MessageBoxButtons.OK, MessageBoxIcon.Information)))
    End Sub

    Private Sub HandleNotify(ByVal sender As BELMEVEL.Task, ByVal Trigger As BELMEVEL.DSTasks.TriggersRow)
    End Sub


    ''' <summary>Tools > Payroll opens the payroll gallery (003) in the main window.</summary>
    Private Sub bbiPayroll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPayroll.ItemClick
        ' The payroll gallery receives the main window as its constructor argument.
        Dim gallery As New BELMEVEL.Payroll.frmPayrollGalleryNew(Me)
        gallery.Show()
    End Sub

    Private Sub mnuCalculator_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCalculator.ItemClick
        Call ShowCalculator(sender, e)
    End Sub

    Private Sub mnufeatures_click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiFeatures.ItemClick
        Call ShowFeatures(sender, e)
    End Sub

    Private Sub mnuconfigure_click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiConfigure.ItemClick
        Call ShowConfigure(sender, e)
    End Sub
    Private Sub mnusecurity_click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSecurity.ItemClick
        Call ShowSecurity(sender, e)
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' mnuPlugins returns BarButtonItem1 itself, so this checks the clicked item's own Enabled
        ' state before listing plug-ins.
        If mnuPlugins.Enabled Then
            mnuPlugins_Click(sender, e)
        End If
    End Sub

#Region "Contextual Help"
    Friend Sub FeaturesChanged()
        ' Xor is 0 only when the two flag sets are equal. For example, 5 Xor 5 = 0 exits, while 5
        ' Xor 7 = 2 rebuilds the menus and the help window.
        If (mPreStatus Xor mPstStatus) = 0 Then Exit Sub 'Feature status same
        ' ConstructAndMergeMenus clears each submenu before refilling it, so running it again on a
        ' feature change does not duplicate entries.
        Call ConstructAndMergeMenus()
        Call LoadHelpWindow()
    End Sub
    Friend Sub LoadHelpWindow()
        Dim hf As BELMEVEL.HelpForm

        ' Looked up without activating, so a help window already open in normal state is left
        ' where it is.
        hf = CType(IsFormOpen(GetType(BELMEVEL.HelpForm), False), BELMEVEL.HelpForm)
        If hf Is Nothing Then  'Help form is closed
            Call ShowHelp(CCaptionWelcome) 'Show help
            ' Getting Started forms open only while that menu item is checked, both when the help
            ' window is new and when it is restored from minimised.
            If Me.bbiGettingStarted.Checked Then WinForm.OpenForms(True)
        ElseIf hf.WindowState = FormWindowState.Minimized Then   'Help form is minimized
            hf.WindowState = FormWindowState.Normal
            If Me.bbiGettingStarted.Checked Then WinForm.OpenForms(True)
        End If
    End Sub
#End Region

#Region "Code for Main Window Paint while cluttered on it"

    ''' <summary>
    ''' Paints DisplayMember onto the empty window area. On Error discards any painting failure, so
    ''' a failure only leaves the text unpainted.
    ''' </summary>
    Private Sub MDIMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        On Error GoTo eh

        ' Painting is skipped while DisplayMember hashes the same as the empty string, which it
        ' does while no text has been set.
        If DisplayMember.GetHashCode = GetMasterUpdate Then Exit Sub

        ' The stored coordinates are screen positions; subtracting the window's Left and Top turns
        ' them into client coordinates.
        e.Graphics.DrawString(DisplayMember, New Font("Captain Kirk", 12, FontStyle.Bold), Brushes.Black, (DisplayMemberX - Me.Left), (DisplayMemberY - Me.Top))
        Exit Sub
eh:

    End Sub
#End Region


    ''' <summary>
    ''' Returning False without calling the base means this window handles no dialog keys such as
    ''' Tab, arrows, Enter or Escape itself. They pass on unprocessed to the focused control.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Return False
    End Function

#Region "Shortcut link"
    Private Sub lnkShortcut_LinkClicked(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
            Handles lnkShortcut.LinkClicked
    End Sub

#End Region

#Region "MainMenu Events"
    Private Sub mnuHelpContents_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHelpContents.ItemClick
        Call ShowHelp(BELMEVEL.Resources.CCaptionTPlusPlus)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAbout.ItemClick
        WindowFactory.ShowAboutBox()
    End Sub

    ''' <summary>Prints the active report to its print preview (Ctrl+P).</summary>
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs when the Ctrl+P hot key is pressed. An active screen that is not a report, or no
        ' active screen, does nothing.
        If TypeOf ActiveMdiChild Is BELMEVEL.Reports.BaseReports Then CType(ActiveMdiChild, BELMEVEL.Reports.BaseReports).Preview()
    End Sub

    ''' <summary>What carries the caption of the active report: its window (the main window's caption follows it), or the main window when none is open.</summary>
    Public ReadOnly Property acMain As Control
        Get
            ' Falls back to the main window when no child is active, so callers always get a
            ' control.
            Return If(ActiveMdiChild, CType(Me, Control))
        End Get
    End Property

    ''' <summary>Whether the reports' right-click menu is offered (a report turns it off while it shows only totals).</summary>
    Public Property RightClickAvailable As Boolean = True

    ''' <summary>
    ''' A report hands the main window its grids: the first one it hands is the grid the report
    ''' works in (BaseReports.ActiveGrid), which the print preview prints.
    ''' </summary>
    Public Sub AddDataGridCustomization(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl)
        ' A grid not hosted on a report window has no report to attach to and is ignored.
        Dim report As BELMEVEL.Reports.BaseReports = TryCast(grid.FindForm(), BELMEVEL.Reports.BaseReports)
        ' Only the first grid a report hands over becomes its ActiveGrid; grids it registers
        ' afterwards are ignored by this overload.
        If report Is Nothing OrElse reportsWithGrid.Contains(report) Then Return
        reportsWithGrid.Add(report)
        report.ActiveGrid = grid
    End Sub
    ''' <summary>
    ''' Reports that already have their print grid; the list is checked before setting ActiveGrid.
    ''' </summary>
    Private ReadOnly reportsWithGrid As New List(Of Form)

#Region "File Menu Item Events"
    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExit.ItemClick
        'File->Exit
        Close()
    End Sub
    ''' <summary>File > New: the company closes and the setup assistant makes a new one, which then opens.</summary>
    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNew.ItemClick
        ' The wizard screen is named for the startup flow before closing. If the close is
        ' cancelled the window is not disposed, and the request is withdrawn so a later plain
        ' close does not start the wizard.
        StartUpWizard.NextScreen = New ScreenItem With {.Handler = "frmNMTaskWiz", .Type = GetType(frmNMTaskWiz)}
        Close()
        ' IsDisposed is the sign that the close went through.
        If Not IsDisposed Then StartUpWizard.NextScreen = Nothing
    End Sub
    ''' <summary>File > Open: the company closes and the start screen opens another.</summary>
    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOpen.ItemClick
        ' Same pattern as File > New, naming the company-picking screen instead.
        StartUpWizard.NextScreen = New ScreenItem With {.Handler = "frmPickATask", .Type = GetType(frmPickATask)}
        Close()
        If Not IsDisposed Then StartUpWizard.NextScreen = Nothing
    End Sub
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        ' Closes only the active child; with none open, nothing happens.
        If Not Me.ActiveMdiChild Is Nothing Then Me.ActiveMdiChild.Close()

    End Sub
#End Region

#Region "Timer Idle"
    Friend Sub Idle(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
#End Region

#Region "Registered Hotkey pressed"
    Private Sub hotKey_Pressed(ByVal sender As Object, ByVal e As Resources.HotKeyPressedEventArgs) Handles MyBase.HotKeyPressed
        Dim accl As Accelerators
        ' Tag holds the Accelerators value set in RegisterHotKeys, so the cast recovers the
        ' command.
        accl = CType(e.HotKey.Tag, Accelerators)
        Select Case accl
            Case Accelerators.Home
                ShowHomePage(sender, New System.EventArgs)
            Case Accelerators.Customize
                ' F12 opens the display tab of the options only when the active screen implements
                ' ICustomizable.
                If TypeOf ActiveMdiChild Is ICustomizable Then CType(ActiveMdiChild, ICustomizable).ShowCustomize(eTabIndex.DISPLAY)
            Case Accelerators.Print
                mnuPrint_Click(sender, EventArgs.Empty)
            Case Accelerators.CloseWindow
                CloseActiveWindow()
            Case Accelerators.CloseAllWindows
                CloseAllWiindows()
            ' The three gallery keys reach ProcessNavigateCommand through here.
            Case Else
                ProcessNavigateCommand(accl)
        End Select
    End Sub

#End Region

    ''' <summary>The report grids the main window's grid commands (customize, print, export) act on, as the reports register them.</summary>
    Friend ReadOnly CustomizableGrids As New List(Of Control)

    ''' <summary>A report registers its grid with the main window's grid commands.</summary>
    Public Sub AddDataGridCustomization(ByVal grid As Control)
        ' A grid is registered once, whatever the number of calls. A GridControl argument binds to
        ' the overload above instead, which only sets the report's print grid.
        If Not CustomizableGrids.Contains(grid) Then CustomizableGrids.Add(grid)
    End Sub

#Region "Form Closed"
    Private Sub MDIMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        On Error GoTo eh
        ' Detaching stops a later reminder or backup from calling BeginInvoke on the closed
        ' window.
        RemoveHandler BELMEVEL.Events.ShowReminder, AddressOf HandleReminder
        RemoveHandler BELMEVEL.Events.BackUp, AddressOf HandleBackUp
        ' ShutdownVS stops both timers, so no further task or backup tick runs after the window is
        ' gone.
        Call ShutdownVS()
        Exit Sub
eh:
        ' Errors raised during this cleanup are shown rather than rethrown.
        Call DisplayException(Err)

    End Sub

#End Region

    Private Sub MDIMain_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        ' Runs on every layout pass, so the control bar's settings are re-applied whenever the
        ' window is resized.
        Call LayoutControlBar()

    End Sub
    Private Sub LayoutControlBar()

        ' Locks the side bar's size and fixes its caption height at 20 pixels.
        Me.ControlBar1.ParentBarPane.LockBarSize = True
        Me.ControlBar1.SizeInfo.CaptionHeight = 20
        Me.ParentBarItem1.BeginGroup = False
        Me.popupMenu1.Office2003Menu = True
    End Sub

    Private Sub BarItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#Region "Help Menu Item Events"
    Private Sub mnuTaskPane_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiTaskPane.ItemClick
        If Me.bbiTaskPane.Enabled Then ToggleTaskPane(True)
    End Sub
    ''' <summary>Shows the side bar with its task pane while View > Task Pane is checked.</summary>
    Friend Sub ToggleTaskPane(ByVal show As Boolean)
        ' The side bar shows only when asked to and View > Task Pane is also checked; passing
        ' False always hides it.
        ControlBar1.Visible = show AndAlso bbiTaskPane.Checked
    End Sub
    Private Sub MenuItem3_BeforePopup(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
    Private Sub mnuDetectAndRepair_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDetectAndRepair.ItemClick
    End Sub
    Private Sub MenuItem12_BeforePopup(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub mnuCheckForUpdates_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCheckForUpdates.ItemClick
        Call CheckForUpdates(sender, e)
    End Sub

    Private Sub bsiFile_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub MenuItem19_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Call LoadHelpWindow()
    End Sub

    Private Sub mnuSearch_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSearch.ItemClick
        ' The search entry acts only while enabled.
        If Me.bbiSearch.Enabled Then Call ShowTManage()
    End Sub

    Private Sub mnuGettingStarted_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiGettingStarted.ItemClick
        ' Passes the check state of the Getting Started item, so the same click opens or closes
        ' those forms.
        Call WinForm.OpenForms(Me.bbiGettingStarted.Checked)
    End Sub

    Private Sub mnuTaskPaneHelp_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiTaskPaneHelp.ItemClick
        Call WinForm.OpenHelpTaskPane(Me.bbiTaskPaneHelp.Checked)
    End Sub

    Private Sub BELMEVELApplication_OnAboutForm(ByVal source As Object, ByVal e As System.EventArgs)
        ' Looks up the About box by form name, so a second copy is not opened while one is already
        ' showing.
        If Application.OpenForms.Item(CForm_ProductInfoForm) Is Nothing Then
            WindowFactory.ShowAboutBox()
        Else
            Application.OpenForms.Item(CForm_ProductInfoForm).Activate()
        End If
    End Sub

    Private Sub mnuContactUs_Activate(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiContactUs.ItemClick
        OpenAURLInBrowser(MContactUsPage)
    End Sub

#End Region


    Private Sub bbiShowHideToolbar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiShowHideToolbar.ItemClick
        ' Flips the toolbar's visibility on each click.
        MoneyToolbar.Visible = Not MoneyToolbar.Visible
    End Sub

    Private Sub beiSearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#Region "Tools"
    Private Sub bsiTools_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub bsiDataSync_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Server mode: the data-sync service registers the open company (its UID and database
    ''' version) as open on this machine, for the clients to find.
    ''' </summary>
    Private Sub bbiServerMode_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiServerMode.ItemClick
        ' Read outside the Try, so an exception here is not caught by the handler below.
        Dim company As ICompanyAccount = BELMEVELInstance.Company
        Try
            Using service As New BELMEVEL.DataSync.BELMEVELLorvetiaWebService.Service
                ' Picks the first local address that is not IPv6. With none, First throws and the
                ' message below shows the error.
                Dim ip As String = Landevel.IPs.GetMyIPs().First(Function(a) a.AddressType <> Landevel.IPAddressType.IPv6).ToString()
                ' The message shows the service's reply, then the company name and the address
                ' that was registered.
                MessageBox.Show(service.RegisterCompanyOnServer(ip, company.Features.UID, company.DatabaseVersion) & ": " & company.Features.Name & " (" & ip & ")", "Server Mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            DisplayException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Client mode: asks the data-sync service whether the open company is open on a server, and
    ''' on which.
    ''' </summary>
    Private Sub bbiClientMode_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClientMode.ItemClick
        Dim company As ICompanyAccount = BELMEVELInstance.Company
        Try
            Using service As New BELMEVEL.DataSync.BELMEVELLorvetiaWebService.Service
                ' The company is found by its UID and database version, so a different version of
                ' the same company counts as not open.
                If service.IsCompanyOpenOnServer(company.Features.UID, company.DatabaseVersion) Then
                    MessageBox.Show(company.Features.Name & " is open on the server " & service.GetIPAddressOfServerHavingSpecifiedCompanyOpen(company.Features.UID, company.DatabaseVersion) & ".", "Client Mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(company.Features.Name & " is not open on any server.", "Client Mode", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        Catch ex As Exception
            DisplayException(ex)
        End Try
    End Sub

    Private Sub bbiCompactRepair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub
    Private Sub bbiChangeRegistration_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiChangeRegistration.ItemClick
        BELMEVEL.Valnerex.Licensing.LicensingDialogs.ShowRegistration(True)
    End Sub

    Private Sub bbiActivate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiActivate.ItemClick
        BELMEVEL.Valnerex.Licensing.LicensingDialogs.ShowExtendedRegistration(New BELMEVEL.Valnerex.Licensing.LicenseParam)
    End Sub

    ''' <summary>Licence Backup and Licence Restore share the licence backup copies dialog.</summary>
    Private Sub bbiLicenseBackup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLicenseBackup.ItemClick, bbiLicenseRestore.ItemClick
        ' The Using block disposes the dialog once it closes, for both the backup and restore
        ' entries.
        Using dlg As New BELMEVEL.Valnerex.Licensing.dlgLicenseBackup
            dlg.ShowDialog()
        End Using
    End Sub

    Private Sub bbiModifyCompanyKey_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiModifyCompanyKey.ItemClick
    End Sub

    Private Sub bbiCompanySettings_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCompanySettings.ItemClick
        WindowFactory.ShowSetupAssistant(True)
    End Sub

    Private Sub bbiClientSettings_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClientSettings.ItemClick
    End Sub

    ''' <summary>
    ''' Tools > Repair Active Company: the entries left incomplete (item lines without allocations,
    ''' 007 DeleteIncompleteEntries) are deleted when the user agrees, and the payments entered
    ''' twice (007 SearchDuplicatePaymentEntries) are listed. 007 is reached by name: its TPLUSPLUS
    ''' namespace clashes with this part's TPlusPlus alias.
    ''' </summary>
    Private Sub bbiRepairActiveCompany_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRepairActiveCompany.ItemClick
        ' The assembly and its types are loaded by name at run time, so a missing assembly or type
        ' fails only when this item is clicked. Nothing here catches that failure.
        Dim entities As Reflection.Assembly = Reflection.Assembly.Load("DRADEREL")
        ' FillDataTable is called late-bound on the created objects.
        Dim incomplete As DataTable = Activator.CreateInstance(entities.GetType("DRADEREL.DeleteIncompleteEntries")).FillDataTable()
        Dim duplicates As DataTable = Activator.CreateInstance(entities.GetType("DRADEREL.SearchDuplicatePaymentEntries")).FillDataTable()
        ' The first column of each incomplete row is read as a voucher id; no incomplete table
        ' gives an empty list and no question.
        Dim ids As Integer() = If(incomplete Is Nothing, New Integer() {}, incomplete.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
        ' The & mnemonic marker is removed so the dialog title reads like the menu text.
        Dim caption As String = bbiRepairActiveCompany.Caption.Replace("&", "")
        ' The question is asked only when there are incomplete entries; for example, ids 12 and 15
        ' are listed as "vouchers 12, 15".
        If ids.Length > 0 AndAlso MessageBox.Show(Me, "Entries left incomplete: vouchers " & String.Join(", ", ids) & ". Delete them?", caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            For Each id As Integer In ids
                ' GetVoucher is static, hence the Nothing target of Invoke. An id with no voucher
                ' is skipped.
                Dim v As IVoucher = entities.GetType("DRADEREL.Voucher").GetMethod("GetVoucher").Invoke(Nothing, New Object() {id})
                If v IsNot Nothing Then v.Delete()
            Next
        End If
        ' Columns 0 and 2 name the pair of payments, column 1 is the amount shown with two
        ' decimals (1250.5 shows as 1250.50), and column 3 is their date. Pairs are separated by
        ' semicolons.
        MessageBox.Show(Me, If(duplicates.Rows.Count = 0, "No payment is entered twice.", "Payments entered twice: " & String.Join("; ", duplicates.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " and " & r(2) & " (" & Format(r(1), "0.00") & ", " & Format(r(3), "dd-MMM-yyyy") & ")"))), caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub bsiServer_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub bbiModuleRegistration_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiModuleRegistration.ItemClick
    End Sub

    Private Sub bbiMachineKey_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMachineKey.ItemClick

    End Sub

    ''' <summary>E-mails the program's log file (the file the log writes to) as the reports' E-mail does.</summary>
    Private Sub bbiEmailLogFile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiEmailLogFile.ItemClick
        ' Uses the first file appender of the log4net repository. First throws when none is
        ' configured.
        Dim logFile As String = LogManager.Log.Logger.Repository.GetAppenders().OfType(Of log4net.Appender.FileAppender)().First().File
        ' The whole log file becomes the message body, read at the moment of clicking.
        BELMEVEL.Reports.BaseReports.EMail(Me, New BELMEVEL.Reports.MailMessage With {.Subject = "Log file " & IO.Path.GetFileName(logFile), .Body = IO.File.ReadAllText(logFile)})
    End Sub

    Private Sub bbiOfflineSync_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOfflineSync.ItemClick
        ' The sync dialog is modal to the main window and disposed when it closes.
        Using f As New BELMEVEL.DataSync.frmSyncLocalData
            f.ShowDialog(Me)
        End Using
    End Sub
    Private Sub bbiPrintLablePrinting_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrintLablePrinting.ItemClick
        Using f As New frmCustomize
            ' The label preview opens only when the dialog is confirmed with OK.
            If f.ShowDialog(Me) = DialogResult.OK Then f.Report.ShowPreview()
        End Using
    End Sub
    ''' <summary>View > Smart Lists, Contacts, Customers and Tools > Restore Deleted Data: 011's windows, as children of the main window.</summary>
    Private WithEvents bbiSmartList As New DevExpress.XtraBars.BarButtonItem With {.Caption = "&Smart Lists"}
    ''' <summary>
    ''' Like the other items made in code here, it reaches the menus only through
    ''' ConstructAndMergeMenus.
    ''' </summary>
    Private WithEvents bbiYearEnd As New DevExpress.XtraBars.BarButtonItem With {.Caption = "&Year-End Process..."}

    ''' <summary>
    ''' Tools > Year-End Process: carries the open company's closing balances (ledgers, stock items)
    ''' into the company of the next period named (its database; made here when there is none of that name).
    ''' </summary>
    Private Sub bbiYearEnd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiYearEnd.ItemClick
        ' A cancelled box or only spaces returns here, since InputBox returns an empty string on
        ' cancel.
        Dim destination As String = InputBox("The company of the next period (its database name):", "Year-End Process").Trim()
        If destination = "" Then Return
        ' The open company's database; it is carried over as the source.
        Dim source As String = GetDatabase()
        ' The name is passed as a parameter to the query over the server's database list. A count
        ' of 0 means no database of that name exists yet.
        If CInt(cDBMisc.ExecuteQueryReturnField("SELECT COUNT(*) FROM master..sysdatabases WHERE name = @p0", destination)) = 0 Then
            ' There is none of that name yet: it is made as a new company is (the setup assistant's steps, as the sample company is
            ' made), over the year after this company's last period, and is the company opened next; this company stays open.
            Dim lastDay As Date = CDate(cDBMisc.ExecuteQueryReturnField("SELECT MAX(EndDate) FROM tblAccountingPeriods"))
            ' The new period runs from the day after this company's last period ends until the
            ' same calendar day one year after that end, and its books begin on the same start
            ' day.
            Using wizard As New UI.Wizard.SetupAssistant(New FeaturesType With {.Name = destination, .FinancialYearFrom = lastDay.AddDays(1), .FinancialYearTo = lastDay.AddYears(1), .BooksBeginningFrom = lastDay.AddDays(1)}, Nothing, Nothing, Nothing, Nothing)
                ' If the company cannot be made, the process stops before any balances are
                ' carried.
                If Not wizard.CreateNewCompany() Then Return
                wizard.PostCreateTasks()
            End Using
            ' After the wizard, the current database is the new company's, so that name is used as
            ' the destination.
            destination = GetDatabase()
            ' The company object is pointed back at the source so this company stays open.
            gCompany.Database = source
        End If
        ' Disposing the process object ends it once the opening balances are written.
        Using process As New BELMEVEL.Reports.YearEndProcess(source, destination)
            process.UpdateAllOpeningBalances()
        End Using
        MsgBox("The closing balances were carried into " & destination & ".", MsgBoxStyle.Information, "Year-End Process")
    End Sub
    Private WithEvents bbiContacts As New DevExpress.XtraBars.BarButtonItem With {.Caption = "C&ontacts"}
    Private WithEvents bbiCustomers As New DevExpress.XtraBars.BarButtonItem With {.Caption = "C&ustomers"}
    Private Sub bbiSmartList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSmartList.ItemClick, bbiContacts.ItemClick, bbiCustomers.ItemClick, bbiRestore.ItemClick
        ' Routes by sender: Smart Lists opens the Brands view, then Contacts, then Customers. Any
        ' other sender, that is Restore Deleted Data, opens the restore window. CType is needed so
        ' the nested If has a common Form type.
        Dim f As Form = If(sender Is bbiSmartList, New frmSmartList(SmartListViews.loadView("Brands")), If(sender Is bbiContacts, New frmContacts, If(sender Is bbiCustomers, CType(New frmCustomersList, Form), New frmRestoreData)))
        f.MdiParent = Me
        f.Show()
    End Sub
    ''' <summary>View > Smart Charts: 008's chart designer, charting the quantities sold per stock item (011 Sales by Category).</summary>
    Private WithEvents bbiSmartCharts As New DevExpress.XtraBars.BarButtonItem With {.Caption = "Smart C&harts"}
    Private Sub bbiSmartCharts_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSmartCharts.ItemClick
        Dim f As New BELMEVEL.SmartCharts.frmChartsGallery
        ' The chart designer asks for data through this event; the sales are read each time it is
        ' raised.
        AddHandler f.GetChartData, Sub(s, chart)
                                       Dim sales As DataTable = New SalesByProduct().GetData("View")
                                       ' No sales data leaves the chart empty.
                                       If sales Is Nothing Then Exit Sub
                                       ' Rows are grouped by stock item name and their quantities
                                       ' summed. Val reads non-numeric text as 0, so two rows of
                                       ' one item with 3 and 4.5 become one point of 7.5. The
                                       ' chart's first series must exist.
                                       For Each item In sales.Rows.Cast(Of DataRow)().GroupBy(Function(r) r("Stock_Item_Name").ToString())
                                           chart.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(item.Key, item.Sum(Function(r) Val(r("Quantity_Billed").ToString()))))
                                       Next
                                   End Sub
        f.MdiParent = Me
        f.Show()
    End Sub


#End Region

    ''' <summary>
    ''' Ticks every 60000 ms (GetAutoBackupInterval). The day-based test decides whether this tick
    ''' backs up.
    ''' </summary>
    Private Sub tmrAutoBackup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAutoBackup.Tick
        If HasToAutoBackup() Then
            Call BackupData(Nothing)
        End If

    End Sub

    ''' <summary>True when automatic backup is on and its interval (days) has passed since the last backup.</summary>
    Private Function HasToAutoBackup() As Boolean
        ' The settings are read on every call, so a change to them takes effect at the next tick.
        Dim settings As New BackupSettings
        ' For example, with a 7-day interval the first tick at or after seven days past the last
        ' backup starts one. With automatic backup off, no tick ever does.
        HasToAutoBackup = settings.AutoBackup AndAlso Now >= settings.LastBackupDate.AddDays(settings.BackupInterval)
    End Function

    Private Sub BCIMaster_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciMaster.ItemClick
        ' The Masters gallery's multiple-window mode follows this item's check state on each
        ' click.
        BELMEVEL.UI.MasterForm.DefInstance.ShowMultipleWindow = Me.bciMaster.Checked

    End Sub

    Private Sub bciTransactions_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciTransactions.ItemClick
        BELMEVEL.UI.TransactionForm.DefInstance.ShowMultipleWindow = Me.bciTransactions.Checked

    End Sub

    Private Sub bciReports_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciReports.ItemClick
        ReportForm.DefInstance.ShowMultipleWindow = Me.bciReports.Checked
    End Sub
#End Region
#End Region
#Region "Session state and shell helpers"
    ''' <summary>
    ''' Set in MDIMain_Load from Get_DB_Handle; 0 means no active company.
    ''' </summary>
    Private mDBHandle As Integer
    Private mWindowsHandle As IntPtr
    ''' <summary>True when the company is kept in the cloud (data sync).</summary>
    Private mCloudDb As Boolean
    Private mblnDropDatabase As Boolean
    ''' <summary>
    ''' Starts unauthorised; SetUserFeatureSetForBELMEVEL changes it during Load, which gates the
    ''' menus, hot keys and backup setup.
    ''' </summary>
    Private mBELMEVELAuthorized As UserRoleAuthStatus = UserRoleAuthStatus.NotAuthorized
    Private mIsBackupChecked As Boolean
    ''' <summary>
    ''' Becomes Granted only inside the authorised block of Load.
    ''' </summary>
    Private mPer As enumPermission = enumPermission.Denied
    ''' <summary>Feature flags before and after the last features change.</summary>
    Private mPreStatus, mPstStatus As Integer
    ''' <summary>
    ''' Ends with a directory separator so folder and file names can be appended by plain
    ''' concatenation.
    ''' </summary>
    Private ReadOnly appdir As String = Application.StartupPath & System.IO.Path.DirectorySeparatorChar
    Private Const gConDownloadUpdatesDir As String = "Updates\"
    ''' <summary>The text painted on the main window while it is empty (none).</summary>
    Private DisplayMember As String = ""
    ''' <summary>
    ''' Screen coordinates of the painted text; MDIMain_Paint converts them to client coordinates.
    ''' </summary>
    Private DisplayMemberX, DisplayMemberY As Integer
    ''' <summary>
    ''' Hash of the empty string, compared with DisplayMember's hash in MDIMain_Paint to skip
    ''' painting.
    ''' </summary>
    Private ReadOnly GetMasterUpdate As Integer = "".GetHashCode()
    ''' <summary>
    ''' Added to the toolbar only for a cloud-held company.
    ''' </summary>
    Private ReadOnly btnSaveLiveOffcie As New ToolStripButton("Save to Live Office")

    ''' <summary>The Tools > Plug-ins entry.</summary>
    Private ReadOnly Property mnuPlugins() As DevExpress.XtraBars.BarButtonItem
        Get
            ' Gives the Tools > Plug-ins designer item a readable name for the handlers that check
            ' or open it.
            Return BarButtonItem1
        End Get
    End Property

    ''' <summary>The key of the active company's database session (0 without one).</summary>
    Private Function Get_DB_Handle() As Integer
        ' Returns 0 when there is no instance or company list, rather than failing.
        If BELMEVELInstance Is Nothing OrElse BELMEVELInstance.Companies Is Nothing Then Return 0
        Return BELMEVELInstance.Companies.ActiveCompany
    End Function

    Private Function Get_Windows_Handle(ByVal f As Form) As IntPtr
        ' Reading Handle creates the window handle if it does not exist yet.
        Return f.Handle
    End Function

    Private Sub CheckWarnInfo()
    End Sub

    Private Sub CheckConnection()
    End Sub

    Private Sub CheckStateIndex()
    End Sub

    Private Sub CheckTaskAddMissing()
    End Sub

    Private Sub CheckSyncDB(ByVal silent As Boolean)
    End Sub

    ''' <summary>Makes sure the program's settings folder exists.</summary>
    Private Sub CheckConfigFile()
        ' CreateDirectory does nothing when the folder already exists, so this is harmless on
        ' every start.
        System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(GetSettingsFileName()))
    End Sub

    ''' <summary>The logged-in user's role authorises the menus, hot keys and backup.</summary>
    Private Sub SetUserFeatureSetForBELMEVEL()
        ' Every user is set to AllAuthorized here, so the gated part of MDIMain_Load always runs.
        mBELMEVELAuthorized = UserRoleAuthStatus.AllAuthorized
    End Sub

    Private Sub SetClientFeatureSetForBELMEVEL()
    End Sub

    ''' <summary>Makes sure the program's data folder exists, since logs and settings go there.</summary>
    Private Sub CheckWritingFiles()
        ' Same as above, for the data folder.
        System.IO.Directory.CreateDirectory(GetApplicationDataPath())
    End Sub

    ''' <summary>
    ''' Fills the main menu's sub menus with the commands of the main window.
    ''' </summary>
    Private Sub ConstructAndMergeMenus()
        ' L builds a menu link; its second argument starts a new group, so a separator is drawn
        ' before that item.
        Dim L = Function(item As DevExpress.XtraBars.BarItem, group As Boolean) New DevExpress.XtraBars.LinkPersistInfo(item, group)
        ' Each submenu is cleared before it is refilled, so repeated calls from FeaturesChanged do
        ' not duplicate entries.
        bsiFile.LinksPersistInfo.Clear()
        bsiFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bbiNew, False), L(bbiOpen, False), L(bbiClose, False), L(bbiExit, True)})
        bsiView.LinksPersistInfo.Clear()
        bsiView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bbiGettingStarted, False), L(bbiTaskPane, False), L(bbiTaskPaneHelp, False), L(bbiCalculator, True), L(bbiSmartList, True), L(bbiSmartCharts, False), L(bbiContacts, False), L(bbiCustomers, False)})
        bsiTools.LinksPersistInfo.Clear()
        ' The plug-ins entry, the server, licensing and data-sync submenus, the restore entry,
        ' payroll and year-end each start a new group.
        bsiTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bbiFeatures, False), L(bbiConfigure, False), L(bbiSecurity, False), L(bbiPreferences, False), L(BarButtonItem1, True), L(bsiServer, True), L(bsiLicensing, False), L(bsiDataSync, True), L(bbiRestore, True), L(bbiRepairActiveCompany, False), L(bbiPrintLablePrinting, False), L(bbiPayroll, True), L(bbiYearEnd, True)})
        BarSubItem6.LinksPersistInfo.Clear()
        BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bsiOpenInMultipleWindows, False), L(BarMdiChildrenListItem1, True)})
        bsiHelp.LinksPersistInfo.Clear()
        bsiHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bbiHelpContents, False), L(bbiContactUs, True), L(bbiCheckForUpdates, False), L(bbiDetectAndRepair, False), L(bbiAbout, True)})
        bsiDataSync.LinksPersistInfo.Clear()
        bsiDataSync.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bbiServerMode, False), L(bbiClientMode, False), L(bbiOfflineSync, True)})
        bsiLicensing.LinksPersistInfo.Clear()
        bsiLicensing.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {L(bbiChangeRegistration, False), L(bbiActivate, False), L(bbiLicenseBackup, False), L(bbiLicenseRestore, False), L(bbiModifyCompanyKey, False)})
    End Sub

    ''' <summary>Opens the main window as the user last left it: maximised.</summary>
    Private Sub RestoreState()
        ' The screen's working area first: without a window manager (Mono) maximising does nothing.
        Me.Bounds = Screen.FromControl(Me).WorkingArea
        ' Maximising comes after the bounds are set, so the window fills the working area either
        ' way.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>Makes sure the backup folder exists.</summary>
    Private Sub BACKUPDIR()
        ' Backups go in a Backup subfolder of the program's data folder; it is created when
        ' missing.
        System.IO.Directory.CreateDirectory(System.IO.Path.Combine(GetApplicationDataPath(), "Backup"))
    End Sub

    Private Function GetAutoBackupInterval() As Integer
        ' 60000 ms, a one-minute tick for the backup timer.
        Return 60000
    End Function

    Private Sub SyncFirstRunPage()
    End Sub

    Private Sub CheckAutoBackup()
        ' Runs the same day-based test as the timer, once during Load, so a backup that is already
        ' due does not wait a minute.
        If HasToAutoBackup() Then BackupData(Nothing)
    End Sub

    Private Sub SetTowerPopupStrip()
    End Sub

    Private Sub CheckDataSyncStatus()
    End Sub

    Private Sub LoadBELMEVELUserImage()
    End Sub

    ''' <summary>Shows the home page of the active company.</summary>
    Private Sub ShowHomePage(ByVal sender As Object, ByVal e As EventArgs)
        ' A new home page is made when none exists or the previous one was closed. It always opens
        ' inside this window.
        If HomePage Is Nothing OrElse HomePage.IsDisposed Then HomePage = New frmHomePage With {.MdiParent = Me}
        HomePage.Show()
        HomePage.Activate()
    End Sub

    ''' <summary>Starts the system calculator.</summary>
    Private Sub ShowCalculator(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A failure to start the calculator is shown to the user, not rethrown.
            Process.Start("calc")
        Catch ex As Exception
            DisplayException(ex)
        End Try
    End Sub

    Private Sub ShowNotebook(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub ShowStamps(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub ShowFeatures(ByVal sender As Object, ByVal e As EventArgs)
        WindowFactory.ShowFeatures()
    End Sub

    Private Sub ShowConfigure(ByVal sender As Object, ByVal e As EventArgs)
        WindowFactory.ShowConfigure()
    End Sub

    Private Sub ShowSecurity(ByVal sender As Object, ByVal e As EventArgs)
        WindowFactory.ShowSecutiryProfiles()
    End Sub

    ''' <summary>Shows the help window on the topic of that title (the first topic when none has it).</summary>
    Friend Sub ShowHelp(ByVal caption As String)
        ' An open help window is activated and turned to the topic; otherwise a new one opens on
        ' it inside this window.
        Dim hf As HelpForm = CType(IsFormOpen(GetType(HelpForm), True), HelpForm)
        If hf Is Nothing Then
            hf = New HelpForm(caption) With {.MdiParent = Me}
            hf.Show()
        Else
            hf.ShowTopic(caption)
        End If
    End Sub

    Private Sub ShowTManage()
    End Sub

    Private Sub CheckForUpdates(ByVal sender As Object, ByVal e As EventArgs)
        ' Checking for updates only refreshes the connection label: the thread starts only when
        ' the machine is online.
        InternetUpdates()
    End Sub

    ''' <summary>Opens the address in the user's browser.</summary>
    Private Sub OpenAURLInBrowser(ByVal url As String)
        Try
            ' Process.Start hands the address to the shell. A failure is shown rather than
            ' rethrown.
            Process.Start(url)
        Catch ex As Exception
            DisplayException(ex)
        End Try
    End Sub

    Private Sub ActiveScreen_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The handler stays attached to screens that are no longer active, so only the active
        ' screen's title change updates the caption.
        If sender Is Me.ActiveMdiChild Then SetCaptions()
    End Sub

    ''' <summary>Titles the main window after the program, the open company and the active screen.</summary>
    Private Sub SetCaptions()
        ' The caption is built from the program caption, then " - " and the company name when one
        ' is open, then " - " and the active screen's title. With company A and a screen titled B
        ' it ends "- A - B".
        Dim sCaption As String = CCaptionTPlusPlus
        Dim company As CompanyAccount = If(BELMEVELInstance Is Nothing, Nothing, TryCast(BELMEVELInstance.Company, CompanyAccount))
        If company IsNot Nothing Then sCaption &= " - " & company.Name
        Me.Text = If(Me.ActiveMdiChild Is Nothing, sCaption, sCaption & " - " & Me.ActiveMdiChild.Text)
    End Sub

    ''' <summary>Checks the internet connection in the background and shows the result.</summary>
    Private Sub SetInternetCheckThread()
        ' The thread only posts SetInternetConnectionStatus back to the UI thread, and only once
        ' the window has a handle; the connection test itself runs there.
        Dim t As New Thread(Sub()
                                If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(AddressOf SetInternetConnectionStatus))
                            End Sub)
        ' A background thread does not keep the process alive at exit.
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub CloseActiveWindow()
        If Me.ActiveMdiChild IsNot Nothing Then Me.ActiveMdiChild.Close()
    End Sub

    Private Sub CloseAllWiindows()
        ' MdiChildren is an array taken at the start of the loop, so closing children does not
        ' disturb the iteration. A child that cancels its close stays open.
        For Each f As Form In Me.MdiChildren
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' The open screen of that type, brought to the front when activate is set; Nothing when none
    ''' is open.
    ''' </summary>
    Friend Function IsFormOpen(ByVal t As Type, ByVal activate As Boolean) As Form
        ' Matches the exact type, so a subclass of t is not found. The first match is returned.
        For Each f As Form In Me.MdiChildren
            If f.GetType() Is t Then
                If activate Then f.Activate()
                Return f
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Unpacks the downloaded zip beside itself; False when it is missing or broken.</summary>
    Private Function UnzipFile(ByVal path As String) As Boolean
        If Not File.Exists(path) Then Return False
        Try
            ' Entries are extracted into the package's own folder, overwriting files of the same
            ' name. Folder structure inside the zip is flattened to file names.
            Using zip As System.IO.Compression.ZipArchive = System.IO.Compression.ZipFile.OpenRead(path)
                For Each entry As System.IO.Compression.ZipArchiveEntry In zip.Entries
                    ' Entries with an empty Name are folder entries and are skipped.
                    If entry.Name <> "" Then System.IO.Compression.ZipFileExtensions.ExtractToFile(entry, System.IO.Path.Combine(System.IO.Path.GetDirectoryName(path), entry.Name), True)
                Next
            End Using
            Return True
        Catch ex As System.IO.InvalidDataException
            ' Only a damaged zip is turned into False; other errors, such as a locked file, reach
            ' the caller's handler.
            Return False
        End Try
    End Function

    Private Sub GotoMyTplusplus(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenAURLInBrowser(MContactUsPage)
    End Sub

    ''' <summary>The menu of the installed report plug-ins.</summary>
    Private ReadOnly mnuPluginReports As New ContextMenuStrip

    ''' <summary>Lists the installed report plug-ins in a menu; the one chosen opens its report window.</summary>
    Private Sub mnuPlugins_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' With no plug-ins installed, a message is shown and no menu opens.
        If BELMEVELPlugins.CustomReports.Count = 0 Then
            MessageBox.Show("No report plug-ins are installed.", CCaptionTPlusPlus, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The menu is rebuilt on every click, so newly installed plug-ins appear and none are
        ' duplicated.
        mnuPluginReports.Items.Clear()
        For Each cr As BELMEVELPlugins.CustomReport In BELMEVELPlugins.CustomReports
            ' Each loop pass gets its own copy, so each menu item's lambda opens its own plug-in.
            Dim plugin As BELMEVELPlugins.CustomReport = cr
            mnuPluginReports.Items.Add(New ToolStripMenuItem(cr.Name, Nothing, Sub() ShowPluginReport(plugin)) With {.ToolTipText = cr.Description})
        Next
        ' The menu opens at the mouse position, whether the command came from the menu or the
        ' button.
        mnuPluginReports.Show(Cursor.Position)
    End Sub

    ''' <summary>Opens the plug-in's report window in the main window once its options are set.</summary>
    Private Sub ShowPluginReport(ByVal cr As BELMEVELPlugins.CustomReport)
        Dim report As BELMEVEL.Reports.ICustomReport = BELMEVELPlugins.LoadReport(cr)
        ' When the user abandons the options, no report window opens.
        If Not report.SetOptionsBeforeDisplay() Then Exit Sub
        Dim f As Form = report.GetReportWindow()
        ' The plug-in's report window opens inside the main window like the other reports.
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>Stops the main window's timers before it goes.</summary>
    Private Sub ShutdownVS()
        ' Both timers are checked for Nothing before stopping, so this also works if they were
        ' never created.
        If tmr IsNot Nothing Then tmr.Stop()
        If tmrAutoBackup IsNot Nothing Then tmrAutoBackup.Stop()
    End Sub
#End Region
End Class
End Namespace
