Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>Once a reminder box is closed, the main window has the keyboard (its hot keys) again.</summary>
<Collection("Company")>
Public Class ReminderHotKeysTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub AfterTheReminderBoxIsClosedTheMainWindowHasTheKeyboardAgain()
        db.Execute("HomeCo", "DELETE FROM Scheduling", "DELETE FROM Triggers", "DELETE FROM Tasks")
        ' As at the program's start, this main window is the only one listening for reminders (earlier tests' windows were disposed, not closed).
        GetType(Events).GetField("ShowReminderEvent", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.GetType().GetMethod("LoadScheduledTasks", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, Nothing)
            main.Show()
            ' The home page's Calendar: an appointment whose time has come.
            GetType(MDIMain).GetMethod("MoneyToolBar_ButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {"Home"})
            Dim home As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmHomePage")
            Dim tasks As Object = ScreenDriving.Field(home, "xpCommonTasks")
            Dim item As Object = CType(tasks.TaskItems, IEnumerable).Cast(Of Object)().Single(Function(i) CStr(i.Tag) = "Calendar")
            home.GetType().GetMethod("xpCommonTasks_ItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(home, New Object() {tasks, item})
            Dim calendar As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmCalendar")
            Dim storage As DevExpress.XtraScheduler.SchedulerStorage = CType(ScreenDriving.Field(calendar, "SchedulerStorage2"), DevExpress.XtraScheduler.SchedulerStorage)
            storage.Appointments.Add(New DevExpress.XtraScheduler.Appointment(Now.AddMinutes(-1), Now.AddMinutes(30), "Call supplier Kumar"))
            Application.DoEvents()

            ' The reminder comes from the task thread's check; the user closes its box.
            Dim shown As Integer = 0
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       If f.Text = "Reminder" Then shown += 1
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            GetType(MDIMain).Assembly.GetType("BELMEVEL.BELMEVELLib_Tasks").GetMethod("CheckRunningTasks", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
            Dim until As Date = Now.AddSeconds(3)
            While shown = 0 AndAlso Now < until
                Application.DoEvents()
            End While
            t.Dispose()
            Application.DoEvents()

            Assert.Equal(1, shown)
            Assert.True(main.ContainsFocus)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
