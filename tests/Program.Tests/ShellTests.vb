' Exercises the start screen's links and the main window's menus, exit and help through the same
' handlers a user triggers. Protected OnClick and OnLinkClicked methods are invoked by reflection,
' and ScreenDriving.Answering answers each modal dialog an action opens. Tests that need an open
' company build a CompanyCollection, publish it through Singleton.BELMEVELInstance and show
' MDIMain.DefInstance, then undo all three in finally blocks. The start-screen tests work against
' the global DefaultMDBPath and gCompany.Database. Most of them reset the database to the home
' company so tests sharing the Company collection keep a known state.
Imports System.IO
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The start screen's links and the main window's exit, as the program's start joins them.</summary>
<Collection("Company")>
Public Class ShellTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Runs action, answering each modal dialog it opens with answer; returns the dialogs' titles.</summary>
    Private Shared Function Answering(ByVal answer As Action(Of Form), ByVal action As Action) As List(Of String)
        ' Wraps ScreenDriving.Answering so a caller can answer dialogs and afterwards assert on
        ' their titles, which are collected in the order the dialogs appear.
        Dim seen As New List(Of String)
        ScreenDriving.Answering(Sub(f)
                                    seen.Add(f.Text)
                                    answer(f)
                                End Sub, action)
        Return seen
    End Function

    ''' <summary>
    ''' Builds the start screen by name, with a nonpublic constructor allowed, and makes it
    ''' StartUpWizard's current screen with no next screen. The caller can then read which screen
    ''' the link chose; the form is disposed once the link's handler returns.
    ''' </summary>
    Private Shared Sub ClickLink(ByVal name As String)
        Dim t As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmPickATask")
        Using pick As Form = CType(Activator.CreateInstance(t, True), Form)
            pick.Show()
            StartUpWizard.CurrentScreen = pick
            StartUpWizard.NextScreen = Nothing
            Dim link As LinkLabel = CType(pick.Controls.Find(name, True).First(), LinkLabel)
            ' A LinkLabel's click handler is reached through its protected OnLinkClicked; the
            ' event args carry no particular link.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
        End Using
    End Sub

    <Fact>
    Public Sub AnsweringNoToTheExitQuestionKeepsTheCompanyOpen()
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        ' The instance wraps the collection just opened; finally clears it again and disposes the
        ' collection.
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            ' Closing the main window asks whether to exit; answering No must cancel the close, so
            ' the form stays undisposed and the company stays open.
            Answering(Sub(f) f.DialogResult = DialogResult.No, Sub() main.Close())

            Assert.False(main.IsDisposed)
            Assert.NotNull(companies.Company)
        Finally
            main.Hide()
            main.Dispose()
            Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FileOpenWithSeveralWindowsOpenAsksEachQuestionOnceAndGoesToTheStartScreen()
        ' Each question comes once, then the company is closed and the start screen follows.
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            ' The toolbar's Home, the home page's Calendar, the masters and reports galleries and a report.
            GetType(MDIMain).GetMethod("MoneyToolBar_ButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {"Home"})
            Dim home As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmHomePage")
            Dim tasks As Object = ScreenDriving.Field(home, "xpCommonTasks")
            Dim calendar As Object = CType(tasks.TaskItems, IEnumerable).Cast(Of Object)().Single(Function(i) CStr(i.Tag) = "Calendar")
            home.GetType().GetMethod("xpCommonTasks_ItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(home, New Object() {tasks, calendar})
            Press(main, Keys.Alt Or Keys.M)
            OpenGalleryEntry(Of ReportForm)(main, Keys.Alt Or Keys.R, "DayBook")
            Assert.Equal(5, main.MdiChildren.Length)

            Dim asked As New List(Of Form)
            ' The same dialog may reach the callback more than once, so asked records each form
            ' only once; every question is answered Yes.
            ScreenDriving.Answering(Sub(f)
                                        If Not asked.Contains(f) Then asked.Add(f)
                                        f.DialogResult = DialogResult.Yes
                                    End Sub, Sub() MenuEntry(main, "&File", "&Open").PerformClick())
            Application.DoEvents()

            ' Only two distinct questions may appear even with five windows open. After them the
            ' main window is closed, the collection is emptied, and the start screen is named as
            ' the next screen.
            Assert.Equal(2, asked.Count)
            Assert.True(main.IsDisposed)
            Assert.Empty(companies)
            Assert.Equal("frmPickATask", StartUpWizard.NextScreen.Handler)
        Finally
            ' Clearing NextScreen keeps this navigation from reaching later tests.
            StartUpWizard.NextScreen = Nothing
            main.Dispose()
            Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BackupOnTheStartScreenBacksUpTheCompanyOpenCompanyOpens()
        ' Backups go to a folder inside the fixture's data folder. The open-company setting points
        ' at the home company while no database is current, so the start screen's Backup acts on
        ' what Open Company would open.
        gocustompreferences.AutoBackupLocation = Path.Combine(db.DataFolder, "start-backups")
        DefaultMDBPath = "HomeCo"
        gCompany.Database = ""
        Dim dialog As Form = Nothing
        Dim title As String = Nothing, size As String = Nothing
        Answering(Sub(f)
                      ' Only the backup dialog is driven: its title and size label are captured
                      ' and its Backup button clicked; any other dialog is closed so it cannot
                      ' hold up the test.
                      If f.GetType().Name = "DlgBackup" Then
                          title = f.Text
                          size = f.Controls.Find("lblBytes", True).First().Text
                          CType(ScreenDriving.Field(f, "ButtonBackup"), Control).GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ScreenDriving.Field(f, "ButtonBackup"), New Object() {EventArgs.Empty})
                      Else
                          f.Close()
                      End If
                  End Sub, Sub() ClickLink("lnkBackup"))

        ' The dialog must name the backup folder and show a nonzero size, and a file named after
        ' the company followed by " - " and the .bak extension must appear.
        Assert.Equal("Backup to " & gocustompreferences.AutoBackupLocation, title)
        Assert.NotEqual("0 bytes", size)
        Assert.NotEmpty(Directory.GetFiles(gocustompreferences.AutoBackupLocation, "HomeCo - *.bak"))
        gCompany.Database = "HomeCo"
    End Sub

    <Fact>
    Public Sub WithNoCompanyYetBackupAndDetachOnTheStartScreenSaySoAndOpenNothing()
        ' A first start: Open Company's setting as shipped, no company open.
        Dim settings As Configuration.ApplicationSettingsBase = CType(GetType(CompanyAccount).Assembly.GetType("BELMEVEL.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        settings("DefaultMDBPath") = settings.Properties("DefaultMDBPath").DefaultValue
        gCompany.Database = ""
        Try
            Dim shown As New List(Of String)
            For Each link As String In {"lnkBackup", "lnkDetachDatabase"}
                Answering(Sub(f)
                              ' msgbox_text is read by reflection; the null-conditional call
                              ' leaves the text empty if the dialog has no such field, so the
                              ' recorded entry still names the dialog type.
                              shown.Add(f.GetType().Name & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)))
                              f.Close()
                          End Sub, Sub() ClickLink(link))
            Next
            ' Each link must show its own message, and neither may set a next screen.
            Assert.Equal({"MessageBoxForm: There is no company to back up.", "MessageBoxForm: There is no company to detach."}, shown.ToArray())
            Assert.Null(StartUpWizard.NextScreen)
        Finally
            gCompany.Database = "HomeCo"
        End Try
    End Sub

    <Fact>
    Public Sub DetachOnTheStartScreenLeavesTheDatabaseFileForAttach()
        db.CreateCompanyDatabase("DetachCo")
        DefaultMDBPath = "DetachCo"
        ' Dialogs with a Yes button are answered Yes and others OK. Exactly two dialogs are
        ' expected, after which the open-company setting is emptied.
        Dim seen As List(Of String) = Answering(Sub(f) f.DialogResult = If(f.Controls.OfType(Of Button)().Any(Function(b) b.Text.Contains("Yes")), DialogResult.Yes, DialogResult.OK),
                                                Sub() ClickLink("lnkDetachDatabase"))

        Assert.Equal(2, seen.Count)
        Assert.False(File.Exists(Path.Combine(db.DataFolder, "DetachCo.db")))
        Assert.True(File.Exists(Path.Combine(db.DataFolder, "DetachCo_Data.mdf")))
        Assert.Equal("", DefaultMDBPath)

        ' Attaching the detached file again through SQLExpressHelper must recreate the company
        ' file the detach removed.
        Using helper As New SQLExpressHelper
            helper.AttachDatabase("DetachCo", Path.Combine(db.DataFolder, "DetachCo.mdf"))
        End Using
        Assert.True(File.Exists(Path.Combine(db.DataFolder, "DetachCo.db")))
    End Sub

    ''' <summary>
    ''' The same protected-click call, taking Object so fields read by reflection can be passed
    ''' without a cast.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Object)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ToolsSecuritySetsAWindowsLevelAndAnAdministratorsPasswordGivesThePermission()
        ' Security rows are cleared first so every window starts from its default level. The added
        ' administrator's name and password are stored through cPublic.Encrypt.
        db.Execute("HomeCo", "DELETE FROM gemSecurity")
        db.ExecuteWith("HomeCo", "INSERT INTO Users (UserID, Username, Password, FullName, Admin) VALUES (9, @u, @p, 'Boss', 1)", cPublic.Encrypt("boss"), cPublic.Encrypt("boss-pw"))
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            MenuEntry(main, "&Tools", "S&ecurity").PerformClick()
            Dim profiles As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmSecurityProfiles")
            Dim grd As DataGridView = profiles.Controls.OfType(Of DataGridView)().Single()
            ' The level is chosen in the row's combo, as a user picks it.
            grd.CurrentCell = grd.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("WindowText")) = "Others: Features").Cells(1)
            grd.BeginEdit(True)
            Dim combo As ComboBox = CType(grd.EditingControl, ComboBox)
            Assert.Equal("3 Also delete", combo.Text)
            ' Choosing the first entry and saving must store level 0 for the window.
            combo.SelectedIndex = 0
            Click(ScreenDriving.Field(profiles, "btnSave"))
            Assert.Equal(0, CInt(db.Query("HomeCo", "SELECT SecurityLevel FROM gemSecurity WHERE WindowID = '" & WID.Others.Features & "'").Rows(0)(0)))

            Dim factory As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.WindowFactory")
            ' CanOpen is a nonpublic shared method, so it is invoked by reflection with the
            ' window's id and wrapped in a lambda to run inside Answering.
            Dim canOpen As Func(Of Object) = Function() factory.GetMethod("CanOpen", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {WID.Others.Features})
            Dim granted As Object = Nothing
            Dim seen As List(Of String) = Answering(Sub(f)
                                                        Select Case f.GetType().Name
                                                            ' The button clicks are posted with BeginInvoke so
                                                            ' they run from the dialog's message loop once it is
                                                            ' shown, not inside the callback handling its
                                                            ' appearance.
                                                            Case "DlgAccessDenied" : f.BeginInvoke(New MethodInvoker(Sub() Click(ScreenDriving.Field(f, "ButtonRequest"))))
                                                            Case "DlgPermissionRequest"
                                                                ' Typing the administrator's password into the
                                                                ' permission request is what must let CanOpen return
                                                                ' True.
                                                                CType(ScreenDriving.Field(f, "TextBox1"), Control).Text = "boss-pw"
                                                                f.BeginInvoke(New MethodInvoker(Sub() Click(ScreenDriving.Field(f, "Button1"))))
                                                            Case Else : f.Close()
                                                        End Select
                                                    End Sub, Sub() granted = canOpen())
            ' On failure the message lists the dialog titles seen, one of which must be the
            ' permission title.
            Assert.True(CBool(granted), String.Join("|", seen))
            Assert.Contains("Permission", seen)
        Finally
            main.Hide()
            main.Dispose()
            Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
            ' Execute takes several statements here, removing both the security rows and the added
            ' user.
            db.Execute("HomeCo", "DELETE FROM gemSecurity", "DELETE FROM Users WHERE UserID = 9")
        End Try
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheProgramsVersionAndHelpContentsShowsTheTopics()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Dim version As String = Nothing
            Answering(Sub(f)
                          version = f.Controls.Find("lblVersion", True).First().Text
                          f.Close()
                      End Sub, Sub() MenuEntry(main, "&Help", "&About").PerformClick())
            ' The about box's version label is captured before it closes. Getting Started then
            ' opens the help window with its contents tree visible and its browser showing that
            ' topic.
            Assert.Equal("Version 1.0.0.0", version)

            MenuEntry(main, "&Help", "&Getting Started").PerformClick()
            Dim help As HelpForm = main.MdiChildren.OfType(Of HelpForm)().Single()
            Dim toc As TreeView = help.Controls.OfType(Of TreeView)().Single()
            Assert.True(toc.Visible)
            Assert.Contains("Backup and Restore", toc.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.StartsWith("Getting Started", help.Controls.OfType(Of DORLEVIA.WebBrowserWrapper)().Single().Text)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheHomePagesCommonTasksLieAboveTheBandAtTheBottomOfTheirBox()
        ' The home page is created on its own, without the main window, since only its layout is
        ' checked.
        Using home As Form = CType(Activator.CreateInstance(GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmHomePage")), Form)
            home.Show()
            Dim tasks As Control = CType(ScreenDriving.Field(home, "xpCommonTasks"), Control)
            tasks.Refresh()
            Application.DoEvents()
            Dim calendar As Object = CType(CObj(tasks).TaskItems, IEnumerable).Cast(Of Object)().Single(Function(i) CStr(i.Tag) = "Calendar")
            ' The Calendar task's bounds are a RectangleF reached late-bound; its bottom must sit
            ' at least 32 pixels above the box's bottom edge. For example, a box 200 high allows a
            ' bottom of at most 168.
            Assert.True(CType(calendar.Bounds, Drawing.RectangleF).Bottom <= tasks.Height - 32, CStr(CType(calendar.Bounds, Drawing.RectangleF).Bottom) & " in a box " & tasks.Height & " high")
        End Using
    End Sub

    <Fact>
    Public Sub TheSideBarsHelpPaneOpensTheTopicClickedAndViewTaskPaneHidesIt()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Dim sideBar As Control = CType(ScreenDriving.Field(main, "ControlBar1"), Control)
            ' The side bar hosts a single form, whose single list box holds the help topics.
            Dim topics As ListBox = sideBar.Controls.OfType(Of Form)().Single().Controls.OfType(Of ListBox)().Single()
            topics.SelectedItem = "Calendar and Reminders"
            ' Selecting an item and raising the list's click must open the help window at that
            ' topic; Task Pane on the View menu then hides the side bar.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(topics, New Object() {EventArgs.Empty})
            Dim help As HelpForm = main.MdiChildren.OfType(Of HelpForm)().Single()
            Assert.StartsWith("Calendar and Reminders", help.Controls.OfType(Of DORLEVIA.WebBrowserWrapper)().Single().Text)

            MenuEntry(main, "&View", "Tas&k Pane").PerformClick()
            Assert.False(sideBar.Visible)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EmailLogFileSendsTheProgramsLogThroughTheEmailDialog()
        ' The program's log as its start sets it up: a log file the log writes to.
        Dim file As String = Path.Combine(db.DataFolder, "BELMEVEL.log")
        ' log4net's MinimalLock opens the file only for each write, so the log can be read and
        ' mailed while the appender stays configured. The layout writes just the message on each
        ' line.
        Dim appender As New log4net.Appender.FileAppender With {.File = file, .Layout = New log4net.Layout.PatternLayout("%message%newline"), .LockingModel = New log4net.Appender.FileAppender.MinimalLock}
        appender.ActivateOptions()
        log4net.Config.BasicConfigurator.Configure(appender)
        LogManager.Log = log4net.LogManager.GetLogger("BELMEVEL")
        ' The entry written here must appear in the sent message.
        BELMEVEL.UI.Resources.WriteLogEntry("Backup failed: disk full")
        Dim outbox As String = CSLMail.CSLMailClass.OutboxFolder
        ' Mail is counted by files in the outbox, zero if the folder does not exist yet, so
        ' exactly one new file is expected.
        Dim before As Integer = If(Directory.Exists(outbox), Directory.GetFiles(outbox).Length, 0)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Answering(Sub(f)
                          ' The email dialog's recipient is filled in and its send bar item
                          ' pressed.
                          CType(ScreenDriving.Field(f, "cboTo"), Control).Text = "support@example.com"
                          CType(ScreenDriving.Field(f, "BarItem1"), Syncfusion.Windows.Forms.Tools.XPMenus.BarItem).PerformClick()
                      End Sub, Sub() MenuEntry(main, "&Tools", "&Server", "Email Log File").PerformClick())

            Assert.Equal(before + 1, Directory.GetFiles(outbox).Length)
            ' The newest outbox file by write time is the message just sent. It must begin with
            ' the recipient and a subject naming the log file, and contain the logged entry.
            Dim sent As String = IO.File.ReadAllText(Directory.GetFiles(outbox).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last())
            Assert.StartsWith("To: support@example.com" & Environment.NewLine & "Subject: Log file BELMEVEL.log", sent)
            Assert.Contains("Backup failed: disk full", sent)
        Finally
            main.Hide()
            main.Dispose()
            ' ResetConfiguration removes the appender so later tests no longer write to this log.
            log4net.LogManager.ResetConfiguration()
        End Try
    End Sub

    <Fact>
    Public Sub UseASampleDBMakesTheSampleCompanyAndOpensIt()
        Try
            ' The practice link must create the sample company with a single user, make it the
            ' open-company setting and set the main window as the next screen.
            ClickLink("llbPracticeUsing")

            Assert.Equal(GetType(MDIMain), StartUpWizard.NextScreen.Type)
            Assert.Equal("Sample_Company", DefaultMDBPath)
            Assert.Equal("Sample Company", db.Query("Sample_Company", "SELECT Name FROM CompanyFeatures").Rows(0)("Name"))
            Assert.Equal(1, db.Query("Sample_Company", "SELECT UserID FROM Users").Rows.Count)
        Finally
            gCompany.Database = "HomeCo"
        End Try
    End Sub
End Class
