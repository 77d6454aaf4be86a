Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>P6 calendar: the home page's Calendar task opens the company's appointments.</summary>
<Collection("Company")>
Public Class CalendarTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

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
        db.Execute("HomeCo", "DELETE FROM Scheduling")
        Dim main As New Form With {.IsMdiContainer = True}
        Try
            main.Show()
            Dim calendar As Form = OpenCalendarFromTheHomePage(main)
            Dim scheduler As DevExpress.XtraScheduler.SchedulerControl = CType(ScreenDriving.Field(calendar, "SchedulerControl1"), DevExpress.XtraScheduler.SchedulerControl)
            Assert.True(CType(ScreenDriving.Field(calendar, "Bar1"), DevExpress.XtraBars.Bar).Visible)

            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If f Is Nothing Then Return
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
            Assert.Equal({"Visit Ravi Stores"}, shown.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text).ToArray())
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
