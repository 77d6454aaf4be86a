' Drives the calendar as the home page opens it and checks appointments, reminders and the
' automatic backup against HomeCo. Modal windows block the test thread, so a Windows Forms timer,
' ticking inside their message loop, answers or reads them. Private members are reached by
' reflection and late binding. OpenCalendarFromTheHomePage is the common way in, and each test
' first empties the tables it counts. The backup tests switch AutoBackup off and reset the backup
' folder in Finally.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>Calendar: the home page's Calendar task opens the company's appointments.</summary>
<Collection("Company")>
Public Class CalendarTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Builds the home page by reflection as an MDI child of main and passes its single task item
    ''' tagged "Calendar" to the private click handler, as a real click would. The calendar this
    ''' opens outlives the Using that disposes the home page and is returned as the newest
    ''' frmCalendar child.
    ''' </summary>
    Private Shared Function OpenCalendarFromTheHomePage(ByVal main As Form) As Form
        Using home As Form = CType(Activator.CreateInstance(GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmHomePage")), Form)
            home.MdiParent = main
            home.Show()
            Dim tasks As Object = ScreenDriving.Field(home, "xpCommonTasks")
            Dim item As Object = CType(tasks.TaskItems, IEnumerable).Cast(Of Object)().Single(Function(i) CStr(i.Tag) = "Calendar")
            home.GetType().GetMethod("xpCommonTasks_ItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(home, New Object() {tasks, item})
        End Using
        Return main.MdiChildren.Last(Function(f) f.GetType().Name = "frmCalendar")
    End Function

    <Fact>
    Public Sub AnAppointmentEnteredInTheCalendarIsStoredAndShownWhenTheCalendarOpensAgain()
        ' Emptied first so the single row asserted below can only be the one entered here.
        db.Execute("HomeCo", "DELETE FROM Scheduling")
        ' A plain Form as MDI container is enough as parent here; only the reminder test needs
        ' MDIMain itself.
        Dim main As New Form With {.IsMdiContainer = True}
        Try
            main.Show()
            Dim calendar As Form = OpenCalendarFromTheHomePage(main)
            Dim scheduler As DevExpress.XtraScheduler.SchedulerControl = CType(ScreenDriving.Field(calendar, "SchedulerControl1"), DevExpress.XtraScheduler.SchedulerControl)
            Assert.True(CType(ScreenDriving.Field(calendar, "Bar1"), DevExpress.XtraBars.Bar).Visible)

            ' EditAppointment opens a modal editor and returns only once it closes, so this timer
            ' fills in the subject and accepts it from within that editor's message loop.
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If f Is Nothing Then Return
                                   ' Stopped before answering so the editor is handled once; ticks
                                   ' that find no modal form simply wait for the next.
                                   t.Stop()
                                   f.Controls.OfType(Of TextBox)().First().Text = "Visit Ravi Stores"
                                   f.AcceptButton.PerformClick()
                               End Sub
            t.Start()
            scheduler.EditAppointment(Nothing)
            t.Dispose()
            calendar.Close()

            Dim rows As DataTable = db.Query("HomeCo", "SELECT Subject, StartTime FROM Scheduling")
            Assert.Equal("Visit Ravi Stores", Assert.Single(rows.Rows)("Subject"))
            Dim again As Form = OpenCalendarFromTheHomePage(main)
            Dim shown As DevExpress.XtraScheduler.SchedulerControl = CType(ScreenDriving.Field(again, "SchedulerControl1"), DevExpress.XtraScheduler.SchedulerControl)
            ' The subject is read from the third sub-item of each list item; a single expected
            ' entry also shows nothing else was loaded.
            Assert.Equal({"Visit Ravi Stores"}, shown.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text).ToArray())
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AnAppointmentsReminderIsShownOverTheMainWindowWhenItsTimeHasCome()
        ' Tasks and Triggers are emptied with Scheduling so the reminder check sees only the
        ' appointments added below.
        db.Execute("HomeCo", "DELETE FROM Scheduling", "DELETE FROM Triggers", "DELETE FROM Tasks")
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.GetType().GetMethod("LoadScheduledTasks", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, Nothing)
            main.Show()
            Dim calendar As Form = OpenCalendarFromTheHomePage(main)
            Dim storage As DevExpress.XtraScheduler.SchedulerStorage = CType(ScreenDriving.Field(calendar, "SchedulerStorage2"), DevExpress.XtraScheduler.SchedulerStorage)
            ' This one started a minute ago and runs 30 minutes, so it is due now; the next starts
            ' tomorrow and must raise no reminder.
            storage.Appointments.Add(New DevExpress.XtraScheduler.Appointment(Now.AddMinutes(-1), Now.AddMinutes(30), "Call the bank") With {.Location = "Head office", .Description = "Ask about the overdraft"})
            storage.Appointments.Add(New DevExpress.XtraScheduler.Appointment(Now.AddDays(1), Now.AddDays(1).AddHours(1), "Stock count"))
            calendar.Close()

            Dim shown As New List(Of String)
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Every 100 ms each open modal form has its private msgbox_text
                                   ' captured and is then closed, so no reminder blocks the wait
                                   ' loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            GetType(MDIMain).Assembly.GetType("BELMEVEL.BELMEVELLib_Tasks").GetMethod("CheckRunningTasks", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
            Dim until As Date = Now.AddSeconds(3)
            ' Messages are pumped for at most three seconds, until a first reminder text has been
            ' captured.
            While shown.Count = 0 AndAlso Now < until
                Application.DoEvents()
            End While
            t.Dispose()

            ' Only 20 characters are compared: "Call the bank (" is 15, plus the first five of the
            ' start time in the "g" format, e.g. "12/10" under en-US, giving "Call the bank
            ' (12/10". One element means tomorrow's appointment raised nothing.
            Assert.Equal({"Call the bank (" & Now.AddMinutes(-1).ToString("g").Substring(0, 5)}, shown.Select(Function(s) s.Substring(0, 20)).ToArray())
            Assert.Contains("Ask about the overdraft", shown(0))
            Assert.DoesNotContain("Head office", shown(0))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AnAutomaticBackupFallingDueWhileTheProgramRunsIsTakenIntoTheFolderChosen()
        Dim folder As String = IO.Path.Combine(db.DataFolder, "chosen-backups")
        Dim settingsType As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.BackupSettings")
        ' The last backup is set to now so no backup falls due when the main window starts.
        Activator.CreateInstance(settingsType, True).LastBackupDate = Now
        ' Backup Options: the folder and a backup every day.
        Using options As Form = CType(Activator.CreateInstance(GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.DlgBackupOptions"), True), Form)
            ' Answering fills the modal options dialog while ShowDialog waits: the folder,
            ' automatic backup on, a one-day interval, then OK.
            ScreenDriving.Answering(Sub(f)
                                        CType(ScreenDriving.Field(f, "txtLocation"), TextBox).Text = folder
                                        CType(ScreenDriving.Field(f, "chkAutoBackup"), CheckBox).Checked = True
                                        CType(ScreenDriving.Field(f, "numInterval"), NumericUpDown).Value = 1
                                        CType(ScreenDriving.Field(f, "btnOK"), Button).PerformClick()
                                    End Sub, Sub() options.ShowDialog())
        End Using
        Dim settings As Object = Activator.CreateInstance(settingsType, True)
        Try
            ' The program starts again: the folder chosen is read back.
            Assert.Equal(folder, New CustomPreferences().AutoBackupLocation)
            WithMain(Sub(main)
                         Dim timer As Timer = CType(ScreenDriving.Field(main, "tmrAutoBackup"), Timer)
                         Assert.True(timer.Enabled)
                         ' No folder yet shows nothing was backed up at start-up.
                         Assert.False(IO.Directory.Exists(folder))
                         ' A day later the timer ticks.
                         settings.LastBackupDate = Now.AddDays(-1)
                         ' Timer.OnTick is protected, so reflection raises Tick as though the
                         ' interval had passed.
                         GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, New Object() {EventArgs.Empty})
                         Assert.Single(IO.Directory.GetFiles(folder, "HomeCo - *.bak"))
                     End Sub)
        Finally
            settings.AutoBackup = False
            gocustompreferences.AutoBackupLocation = IO.Path.Combine(db.DataFolder, "auto-backups")
        End Try
    End Sub

    <Fact>
    Public Sub TheMainWindowBacksTheCompanyUpWhenTheAutomaticBackupIsDue()
        gocustompreferences.AutoBackupLocation = IO.Path.Combine(db.DataFolder, "auto-backups")
        Dim settings As Object = Activator.CreateInstance(GetType(MDIMain).Assembly.GetType("BELMEVEL.BackupSettings"), True)
        settings.AutoBackup = True
        ' Interval 2 with the last backup three days back: 3 > 2, so the tick must take a backup.
        settings.BackupInterval = 2
        settings.LastBackupDate = Now.AddDays(-3)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.GetType().GetMethod("tmrAutoBackup_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {Nothing, EventArgs.Empty})
            Assert.Single(IO.Directory.GetFiles(gocustompreferences.AutoBackupLocation, "HomeCo - *.bak"))
            ' A fresh BackupSettings is read, so the new LastBackupDate must come from what the
            ' tick stored, not from this object.
            settings = Activator.CreateInstance(settings.GetType(), True)
            Assert.True(CDate(settings.LastBackupDate) > Now.AddMinutes(-1))
        Finally
            settings.AutoBackup = False
            main.Dispose()
        End Try
    End Sub
End Class
