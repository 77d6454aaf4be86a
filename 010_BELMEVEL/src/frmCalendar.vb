' Shows the Scheduling table's appointments in a DevExpress scheduler and keeps the table in step
' with it. Load connects the table adapter, fills the dataset and only then subscribes to the
' storage's insert, change and delete events, so edits made in the calendar are written back and
' reloaded, and each newly inserted appointment also becomes a timed reminder task. View buttons
' switch the scheduler's view, and ActiveViewChanged disables the button of the view on show.
' Appointments can also be exported to and imported from vCalendar files, and tooltips show an
' appointment's description cut from its own vCalendar export.
Imports DevExpress.XtraScheduler
Imports System.IO
Imports DevExpress.XtraBars

<ColorScheme(ENUM_COLORSCHEME.Turquoise)> _
Public Class frmCalendar

    Private Sub TodayButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        SchedulerControl1.GoToToday()
    End Sub

    Private Sub frmCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Day starts disabled; the direct call at the end of Load then sets all five view buttons
        ' from whatever view is actually active.
        Me.ButtonDay.Enabled = False

        ' The company's appointments (Scheduling), which SchedulerStorage2 shows.
        Me.SchedulingTableAdapter.Connection = New System.Data.SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
        ' The storage handlers are attached only after this fill, so the initial load happens
        ' before any write-back or reminder handler is in place.
        Me.SchedulingTableAdapter.Fill(Me.SchedulingDataSet.Scheduling)
        SchedulerControl1.GoToToday()

        AddHandler SchedulerStorage2.AppointmentsInserted, AddressOf OnApptChangedInsertedDeleted
        AddHandler SchedulerStorage2.AppointmentsChanged, AddressOf OnApptChangedInsertedDeleted
        AddHandler SchedulerStorage2.AppointmentsDeleted, AddressOf OnApptChangedInsertedDeleted
        ' A second handler on the same insert event: besides the write-back, each inserted
        ' appointment also gets a reminder task.
        AddHandler SchedulerStorage2.AppointmentsInserted, AddressOf AddReminders

        ' Calling the view-changed handler directly sets the buttons' enabled state for the view
        ' active at load, without waiting for a view change.
        Call SchedulerControl1_ActiveViewChanged(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Each new appointment becomes a reminder task (004 ScheduledTasks) that the main window
    ''' shows when the appointment starts.
    ''' </summary>
    Private Sub AddReminders(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
        ' One ScheduledTasks instance serves the whole batch of inserted appointments and is
        ' disposed when the loop ends.
        Using tasks As New ScheduledTasks
            For Each apt As Appointment In e.Objects
                ' Each appointment gets its own DSTasks, holding one task row and one trigger row;
                ' the trigger is tied to its task only by the shared TaskName.
                Dim items As New DSTasks
                Dim task As DSTasks.TasksRow = items.Tasks.NewTasksRow()
                ' The name is the subject plus the start in the culture's short date and short
                ' time format, so two appointments with the same subject and start produce the
                ' same task name.
                task.TaskName = apt.Subject & " (" & apt.Start.ToString("g") & ")"
                task.Type = TaskType.TaskNormal
                task.Comment = apt.Description
                items.Tasks.AddTasksRow(task)
                Dim trigger As DSTasks.TriggersRow = items.Triggers.NewTriggersRow()
                trigger.ID = 0 ' the Triggers table numbers it
                trigger.TaskName = task.TaskName
                trigger.Type = TaskExec.AtTime
                trigger.Enabled = True
                ' The trigger fires once, at the appointment's start as it was at insert time;
                ' nothing in this form updates it if the appointment is later moved.
                trigger.StartTime = apt.Start
                items.Triggers.AddTriggersRow(trigger)
                Try
                    ' Only DuplicateTaskException is swallowed; any other failure from AddTask
                    ' propagates out of the event handler.
                    tasks.AddTask(task)
                Catch ex As DuplicateTaskException
                    ' The same appointment again: its reminder is there already.
                End Try
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Serves insert, change and delete alike, because Update pushes every pending change in the
    ''' table, not only the appointments in e.Objects.
    ''' </summary>
    Private Sub OnApptChangedInsertedDeleted(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
        ' The storage wrote the appointment to its row: the row goes to the database first.
        Me.SchedulingTableAdapter.Update(Me.SchedulingDataSet.Scheduling)
        ' Refilling after Update reloads the table as the database now holds it, so the storage
        ' shows the saved rows.
        Me.SchedulingTableAdapter.Fill(Me.SchedulingDataSet.Scheduling)
    End Sub

    Private Sub OnApptChangedInsertedDeletedSQL(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
        Me.SchedulingSQLTableAdapter.Fill(Me.SchedulingDataSetSQL.Scheduling)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Unlike the other view buttons, Timeline leaves DateNavigator1.WeekCount as it was.
    ''' </summary>
    Private Sub ButtonTimeline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTimeline.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
    End Sub

    Private Sub ButtonDay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDay.Click
        ' The navigator shows one week for the day, week and work-week views and five weeks for
        ' the month view.
        DateNavigator1.WeekCount = 1
        SchedulerControl1.ActiveViewType = SchedulerViewType.Day
    End Sub

    Private Sub ButtonWeek_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonWeek.Click
        DateNavigator1.WeekCount = 1
        SchedulerControl1.ActiveViewType = SchedulerViewType.Week
    End Sub

    Private Sub ButtonWorkWeek_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonWorkWeek.Click
        DateNavigator1.WeekCount = 1
        SchedulerControl1.ActiveViewType = SchedulerViewType.WorkWeek
    End Sub

    Private Sub ButtonMonth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMonth.Click
        DateNavigator1.WeekCount = 5
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
    End Sub

    Private Sub DateNavigator1_EditDateModified(ByVal sender As Object, ByVal e As EventArgs) Handles DateNavigator1.EditDateModified
        ' Picking a date in the navigator moves the scheduler's start date to it.
        SchedulerControl1.Start = DateNavigator1.DateTime
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonNext.Click
        DateNavigator1.GoToNextPage()
    End Sub

    Private Sub ButtonPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPrevious.Click
        DateNavigator1.GoToPrevPage()
    End Sub

    Private Sub bbiClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        Me.Dispose()
    End Sub

    Private Sub StoreToVCalendarFile(ByVal Storage As SchedulerStorage)
        ' The whole storage is exported before the dialog opens, so the text is built even if the
        ' user cancels.
        Dim vcalendarData As String = Storage.ExportToString(AppointmentFormat.VCalendar)
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "VCalendarFiles|*.vcs"
        SaveFileDialog1.Title = "Save a VCalendar File"
        SaveFileDialog1.DefaultExt = "*.vcs"

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' OpenFile opens the file chosen in the dialog for writing.
            Dim VCalFile As Stream = SaveFileDialog1.OpenFile
            ' Disposing the StreamWriter also closes VCalFile, so the later Dispose finds it
            ' already closed; a second Dispose on a stream has no further effect.
            Using writer As TextWriter = New StreamWriter(VCalFile)
                writer.WriteLine(vcalendarData)
            End Using
            VCalFile.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string on a successful import or a cancelled dialog, and a message only
    ''' when the chosen path does not exist; the import button ignores the result.
    ''' </summary>
    Private Function LoadFromVCalendarFile(ByVal Storage As SchedulerStorage) As String

        ' Define the filter and start folder.
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "VCalendarFiles|*.vcs"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Title = "Choose VCalendar File"

        ' Let the user choose the file name.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim fileName As String = OpenFileDialog1.FileName

            ' CheckFileExists already makes the dialog refuse missing names, so this check catches
            ' a file removed after it was chosen.
            If Not File.Exists(fileName) Then
                Return "File dose not exist"
            End If

            ' Import file into storage.
            Storage.ImportFromVCalendar(fileName)
        End If

        Return String.Empty
    End Function

    ''' <summary>
    ''' Maps each appointment property to the column of the same name. Location is only set through
    ''' the guarded assignment, while every other mapping is overwritten on each call.
    ''' </summary>
    Private Sub AdjustMappings(ByVal Storage As AppointmentStorage)
        If Storage.Mappings.Location Is String.Empty Then
            Storage.Mappings.Location = "Location"
        End If

        Storage.Mappings.AllDay = "AllDay"
        Storage.Mappings.BackgroundId = "BackgroundId"
        Storage.Mappings.Description = "Description"
        Storage.Mappings.End = "End"
        Storage.Mappings.Id = "Id"
        Storage.Mappings.LabelId = "LabelId"
        Storage.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Storage.Mappings.ReminderInfo = "ReminderInfo"
        Storage.Mappings.ResourceId = "ResourceId"
        Storage.Mappings.Start = "Start"
        Storage.Mappings.Subject = "Subject"
        Storage.Mappings.StatusId = "StatusId"
        Storage.Mappings.Type = "Type"
    End Sub

    Private Sub bbiExportAppointements_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportAppointements.ItemClick

        StoreToVCalendarFile(SchedulerControl1.Storage)

    End Sub

    Private Sub bbiImportAppointments_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiImportAppointments.ItemClick

        ' Whatever the import returned, or whether the user cancelled, the mappings are then reset
        ' and the scheduler switches to the week view at today.
        LoadFromVCalendarFile(SchedulerControl1.Storage)
        AdjustMappings(SchedulerControl1.Storage.Appointments)
        SchedulerControl1.ActiveViewType = SchedulerViewType.Week
        SchedulerControl1.ActiveView.GoToToday()

    End Sub

    Private Sub bbiImportFromOutlook_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiImportFromOutlook.ItemClick

    End Sub

    Private Sub bbiExportToOutlook_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToOutlook.ItemClick

    End Sub

    Private Function GetCustomDescription(ByVal apt As Appointment) As String
        ' Exports only this appointment to vCalendar text, from which the DESCRIPTION line is cut
        ' out.
        Dim vcalendarData As String = SchedulerControl1.Storage.ExportToString(apt, AppointmentFormat.VCalendar)
        Dim dateDiv As String = "DTSTART:"
        Dim descriptionDiv As String = "DESCRIPTION:"

        Dim descriptionStartIndex As Integer = vcalendarData.IndexOf(descriptionDiv)
        If descriptionStartIndex < 0 Then
            Return "<Empty description>"
        End If
        ' Skipping the tag makes the substring start at the first character of the description
        ' itself.
        descriptionStartIndex += descriptionDiv.Length

        ' The description ends at the next CRLF after the tag; for example, "DESCRIPTION:Call
        ' back" followed by CRLF yields "Call back". Only that first line is kept.
        Dim descriptionEndIndex As Integer = vcalendarData.IndexOf(ControlChars.CrLf, descriptionStartIndex)
        If descriptionEndIndex < 0 Then
            descriptionEndIndex = vcalendarData.Length - 1
        End If

        Return vcalendarData.Substring(descriptionStartIndex, descriptionEndIndex - descriptionStartIndex)
    End Function

    Private Sub toolTipController1_BeforeShow(ByVal sender As System.Object, ByVal e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles toolTipController1.BeforeShow
        ' For any object that is not an appointment, e is left untouched and the controller shows
        ' its own tooltip.
        Dim isAppointmentShown As Boolean = e.SelectedObject IsNot Nothing AndAlso TypeOf e.SelectedObject Is Appointment
        If Not isAppointmentShown Then
            Return
        End If
        Dim apt As Appointment = CType(e.SelectedObject, Appointment)
        e.ToolTip = GetCustomDescription(apt)

        Dim tipTitle As String = apt.Subject
        ' An empty subject gets a placeholder title, so the tooltip never has a blank title.
        If tipTitle = String.Empty Then
            tipTitle = "<No subject>"
        End If
        e.Title = tipTitle
    End Sub

    Private Sub SchedulerControl1_ActiveViewChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchedulerControl1.ActiveViewChanged
        ' In each case exactly the active view's button is disabled and the other four are
        ' enabled; a view type matching no case leaves the buttons as they were.
        Select Case SchedulerControl1.ActiveViewType
            Case DevExpress.XtraScheduler.SchedulerViewType.Day
                ButtonDay.Enabled = False
                ButtonWorkWeek.Enabled = True
                ButtonWeek.Enabled = True
                ButtonMonth.Enabled = True
                ButtonTimeline.Enabled = True
            Case DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
                ButtonDay.Enabled = True
                ButtonWorkWeek.Enabled = False
                ButtonWeek.Enabled = True
                ButtonMonth.Enabled = True
                ButtonTimeline.Enabled = True
            Case DevExpress.XtraScheduler.SchedulerViewType.Week
                ButtonDay.Enabled = True
                ButtonWorkWeek.Enabled = True
                ButtonWeek.Enabled = False
                ButtonMonth.Enabled = True
                ButtonTimeline.Enabled = True
            Case DevExpress.XtraScheduler.SchedulerViewType.Month
                ButtonDay.Enabled = True
                ButtonWorkWeek.Enabled = True
                ButtonWeek.Enabled = True
                ButtonMonth.Enabled = False
                ButtonTimeline.Enabled = True
            Case DevExpress.XtraScheduler.SchedulerViewType.Timeline
                ButtonDay.Enabled = True
                ButtonWorkWeek.Enabled = True
                ButtonWeek.Enabled = True
                ButtonMonth.Enabled = True
                ButtonTimeline.Enabled = False
        End Select
    End Sub
End Class
