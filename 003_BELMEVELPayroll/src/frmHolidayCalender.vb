' Shows company and other holidays on a scheduler calendar, and lets the user add a holiday for a
' selected date or delete one. All database work goes through holidayLayer, which reads and writes
' the one shared holidayView; the form sets Mode and IDs on that view before each call, then reads
' back its data or error flag. AddHolidaysToScheduler fills both the appointment storage and
' fAllHolidays, and SetHolidays marks those dates as days off for one year. FindHoliday decides
' whether a clicked date opens the create or the alter panel, and Ctrl+S saves and rebuilds the
' calendar.
Option Explicit On

Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraScheduler.UI
Imports System.Drawing
<ColorScheme(900)> _
Public Class frmHolidayCalender

    ''' <summary>
    ''' Every holiday from the last load, rebuilt each time AddHolidaysToScheduler runs. FindHoliday
    ''' searches it and SetHolidays takes one year of it, so both need that load to have run first.
    ''' </summary>
    Private fAllHolidays As DevExpress.XtraScheduler.Native.HolidayBaseCollection
    Dim holidayLayer As ICompanyHoliday         'object of business layer
    ''' <summary>
    ''' One instance is reused for every operation, so Mode, ID and the error flag from an earlier
    ''' call stay set until they are overwritten.
    ''' </summary>
    Dim holidayView As ICompanyHolidayView      'object of business View
    ''' <summary>
    ''' Taken when the form is created; only its year is used, to open the calendar at 1 January.
    ''' </summary>
    Private StartDate As DateTime = Today
    Private Sub frmHolidayCalender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call frmSetup(Me)
        ' Holidays are all-day appointments, so the all-day area must show. Creating and resizing
        ' appointments are turned off so that holidays change only through the edit panel.
        sControl.Views.DayView.ShowAllDayArea = True
        sControl.ActiveViewType = SchedulerViewType.Day
        sControl.Views.DayView.VisibleIntervalCount = 1
        sControl.Views.DayView.HideHoursOutsideWorkInterval = True
        sControl.ActiveView.AllowAppointmentCreate = False
        sControl.ActiveView.AllowAppointmentResize = False
        sControl.Views.DayView.CompressWeekend = False
        sControl.Views.MonthView.WeekRowCount = 5

        ' holidayLayer and holidayView must be created before AddHolidaysToScheduler, which loads
        ' the holidays through them.
        holidayLayer = TBF.CompanyHoliday
        holidayView = New CompanyHolidayView

        AddHolidaysToScheduler()
        SetHolidays()
        dtNavigator.SchedulerControl = sControl

        sControl.Start = New Date(StartDate.Year, 1, 1)
        chkPaidHoliday.Image = sControl.SmallImages.Images.Item(13)
    End Sub

#Region "Events"
    Private Sub sControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sControl.Click
        lblDate.Text = sControl.SelectionStart.ToLongDateString
        pnlDelete.Visible = False
        ResetTextBox(pnlEdit)
        Dim Holiday As Holiday
        ' Only the date part is compared, so a click on any time slot of a holiday's day finds it.
        ' No holiday means a new one can be entered; otherwise the existing one is shown and can
        ' be deleted.
        Holiday = FindHoliday(sControl.SelectionStart.Date)
        sControl.ActiveViewType = SchedulerViewType.Day
        If Holiday Is Nothing Then
            pnlEdit.Enabled = True
            CreateMode()
            txtHoliday.Focus()
        Else
            AlterMode()
            ' Mode and both IDs must be set before holidayLayer.Load fills holidayView with the
            ' description, paid flag and day count.
            holidayView.Mode = "ALTER"
            ' cfID and cfHolidayID were stored on the appointment by AddHolidaysToScheduler.
            holidayView.ID = Holiday.CustomFields("cfID")
            holidayView.HolidayID = Holiday.CustomFields("cfHolidayID")
            holidayLayer.Load(holidayView)
            txtHoliday.Text = holidayView.Description
            chkPaidHoliday.Checked = holidayView.IsPaidHoliday
            txtNoOfDays.Text = holidayView.TotalDays
            pnlDelete.Visible = True
        End If
    End Sub
    Private Sub sControl_CustomDrawDayHeader(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs)
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If IsDate(sControl.SelectionStart.Date) Then
                holidayView.Mode = "DELETE"
                ' The ID comes from the first selected appointment, not from the selected date, so
                ' a holiday appointment has to be selected.
                holidayView.ID = sControl.SelectedAppointments.Item(0).CustomFields("cfID")
                If (holidayView.ID IsNot Nothing) Then
                    Dim ans As String
                    ans = DevExpress.XtraEditors.XtraMessageBox.Show("Do you want to delete employee holiday !", "Holiday Form", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If ans = Windows.Forms.DialogResult.Yes Then
                        holidayLayer.Delete(holidayView)
                        ' The storage is cleared first because AddHolidaysToScheduler only adds
                        ' appointments; without this every holiday would appear twice.
                        ClearScheduler(sControl)
                        AddHolidaysToScheduler()
                        SetHolidays()
                        pnlDelete.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            MessageError(ex.Message)
        Finally
            ' Runs after the Try or the Catch, so an error that the business layer records in
            ' holidayView is shown even when no exception was thrown.
            If (holidayView.ErrorOcurred = True) Then
                MessageError(holidayView.ErrorDescription)
            End If
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub dtNavigator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' SetHolidays moves the view back to 1 January of the shown year.
        Call SetHolidays()
    End Sub

#End Region

#Region "Function"
    Private Sub SetHolidays()

        With sControl
            ' Both branches do the same thing: whatever date is shown becomes 1 January of its
            ' year.
            If sControl.ActiveViewType = SchedulerViewType.Year Then
                .Start = New System.DateTime(.Start.Year, 1, 1)
            Else
                .Start = New System.DateTime(.Start.Year, 1, 1)
            End If
            ' Takes the holidays from Start up to 12 months later; with Start at 1 January that
            ' covers the whole year.
            Dim holidays As DevExpress.XtraScheduler.Native.HolidayBaseCollection = DevExpress.XtraScheduler.Native.HolidayHelper.GetHolidays(.Start, .Start.AddMonths(12), fAllHolidays)
            ' Earlier holidays are cleared so that a deleted holiday stops showing as a day off;
            ' weekends are then marked as non-working.
            .WorkDays.ClearHolidays()
            .WorkDays.ClearWorkingDays()
            .WorkDays.AddHolidays(holidays)
            .WorkDays.MarkAsWorking.Saturday = False
            .WorkDays.MarkAsWorking.Sunday = False
        End With
    End Sub
    Private Function FindHoliday(ByVal searchDate As DateTime) As Holiday
        Dim d As DateTime = searchDate.Date
        ' A linear scan; if two holidays share a date, the one loaded first is returned.
        For Each foundHoliday As Holiday In fAllHolidays
            If foundHoliday.Date = d Then
                Return foundHoliday
            End If
        Next foundHoliday
        Return Nothing
    End Function
    Private Sub AddHolidaysToScheduler()
        'Checking holiday exist or not
        holidayLayer.LoadCollection(holidayView)
        ' Replaced rather than appended to, so afterwards it holds only the rows of this load, or
        ' nothing when DataSource is Nothing.
        fAllHolidays = New DevExpress.XtraScheduler.Native.HolidayBaseCollection
        Dim dt As DataTable
        dt = holidayView.DataSource
        If (dt IsNot Nothing) Then
            Dim sapt As SchedulerStorageAppointments
            sapt = sControl.Storage.Appointments
            For Each dr As DataRow In dt.Rows
                Dim Description As String
                Description = dr("Description")
                'Set holiday from calender
                Dim dtHd As DateTime
                ' The date is rebuilt from year, month and day, which drops any time part from the
                ' database so the holiday matches the date-only comparison in FindHoliday.
                Dim holidayMonth As Integer = CDate(dr("HolidayDate")).Month
                Dim holidayDay As Integer = CDate(dr("HolidayDate")).Day
                Dim holidayYear As Integer = CDate(dr("HolidayDate")).Year
                dtHd = New Date(holidayYear, holidayMonth, holidayDay)
                Dim app As Appointment = Holiday.CreateHoliday(dtHd, Description)
                fAllHolidays.Add(CType(app, Holiday))
                ' These custom fields carry the database keys that sControl_Click and
                ' btnDelete_Click read back.
                app.CustomFields("cfID") = dr("ID")
                app.CustomFields("cfHolidayID") = dr("HolidayMasterID")  'Holiday ID

                'HolidayType (1 = Company 0= OtherHoliday)
                If (CInt(dr("ISCompanyHoliday").ToString) = 1) Then
                    app.CustomFields("cfEmpID") = 1                 'Setting Value companyholiday

                    'Set the holiday All Day
                    app.AllDay = True
                    ' cfIsPaidHoliday is 1 or 0 for company holidays and 2 for other holidays, so
                    ' it also tells the two kinds apart. Paid company holidays are drawn sky blue
                    ' and unpaid ones coral.
                    app.CustomFields("cfIsPaidHoliday") = CInt(dr("IsPaidHoliday"))
                    Select Case CBool(dr("IsPaidHoliday"))    'Setting Value
                        Case True
                            app.ReminderInfo = "True"

                            'Setting color according to ispaidholiday
                            sapt.SetAppointmentColor(app, Color.SkyBlue)
                        Case Else
                            app.ReminderInfo = "False"

                            'Setting color according to ispaidholiday
                            sapt.SetAppointmentColor(app, Color.Coral)
                    End Select
                    sapt.SetAppointmentBackground(app, Color.Ivory)

                Else

                    'Other holiday
                    app.CustomFields("cfEmpID") = 2
                    'Set the holiday All Day
                    app.AllDay = True
                    app.CustomFields("cfIsPaidHoliday") = 2

                    'Setting color according to ispaidholiday
                    sapt.SetAppointmentColor(app, Color.LightSkyBlue)
                    sapt.SetAppointmentBackground(app, Color.AntiqueWhite)

                End If


                sapt.Add(app)
                app.CustomFields("cfA") = 5

            Next
        Else
        End If
        ' Checked once after the loop, so a LoadCollection error is reported even when DataSource
        ' is Nothing.
        If (holidayView.ErrorOcurred = True) Then
            MessageError(holidayView.ErrorDescription)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when nothing was saved (empty description, load error or insert error). Inserts
    ''' only when holidayLayer.Load leaves holidayView.ID as Nothing.
    ''' </summary>
    Private Function IsUpdatedSucessFully() As Boolean
        If txtHoliday.Text <> "" Then
            holidayView.MsgHolidayDLT = ""
            'Checking holiday exist or not
            holidayLayer.Load(holidayView)
            ' Load checks whether the holiday already exists, using whatever ID and Mode the view
            ' holds; CreateMode cleared the ID beforehand.
            If (holidayView.ErrorOcurred = True) Then
                Return True
            Else
                ' When Load leaves an ID set, nothing is inserted and the function still ends with
                ' the False at its bottom, so the caller reloads the calendar anyway.
                If (holidayView.ID) Is Nothing Then
                    holidayView.Mode = "INSERT"
                    ' Saved holidays are always company holidays. The paid flag comes from the
                    ' checkbox and the day count from txtNoOfDays, which CreateMode set to 1.
                    holidayView.IsCompanyHoliday = 1
                    holidayView.HolidayDate = sControl.SelectionStart
                    holidayView.Description = txtHoliday.Text
                    holidayView.ModifiedDate = Now()
                    holidayView.IsPaidHoliday = chkPaidHoliday.Checked
                    holidayView.TotalDays = txtNoOfDays.Text
                    holidayLayer.Insert(holidayView)
                    If (holidayView.ErrorOcurred = True) Then
                        MessageError(holidayView.ErrorDescription)
                        Return True
                    Else
                    End If
                    Return False

                End If
            End If
        Else
            MsgBox("Please Enter Holiday", MsgBoxStyle.Exclamation)
            Return True
        End If
        Return False
    End Function
    Private Sub DisplayData()
        lblDate.Text = sControl.SelectionStart.ToLongDateString
    End Sub
    Private Sub CreateMode()
        ' A new holiday: the ID of the one shown or saved before does not stay in holidayView.
        holidayView.ID = Nothing
        ' The number of days (read-only) is that of the one date selected.
        txtNoOfDays.Text = "1"
        chkPaidHoliday.Enabled = True
        pnlEdit.Appearance.BackColor = Color.White
        chkPaidHoliday.Show()
        ' The calendar is locked so the selected date cannot change while a holiday is being
        ' typed; AlterMode enables it again.
        sControl.Enabled = False
    End Sub
    Private Sub AlterMode()
        ' The paid flag of an existing holiday cannot be changed here, and the shaded panel marks
        ' alter mode.
        chkPaidHoliday.Enabled = False
        pnlEdit.Appearance.BackColor = Color.NavajoWhite
        sControl.Enabled = True
    End Sub
    'Change the Appearance on selection date
    Private Function IsHoliday() As Holiday
        Dim selectingDate As DateTime = sControl.SelectionStart
        Dim dayOfWeek As Integer = CInt(selectingDate.DayOfWeek)
        Dim lastDayOfWeek As Integer = CInt(sControl.DayView.WorkTime.WeekDays.LastDay)
        If dayOfWeek >= lastDayOfWeek Then
        End If
    End Function
    ''' <summary>
    ''' Ctrl+S and Ctrl+F4 never reach the base handler; every other key does. Ctrl+S saves the
    ''' holiday entered for the selected date and shows the calendar again with it.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = (Keys.Control Or Keys.S)) Then
            If Not IsUpdatedSucessFully() Then
                ' SetHolidays resets Start to 1 January, so the shown date is kept and restored
                ' after the rebuild. For example, a view scrolled to mid-year comes back there
                ' instead of jumping to January.
                Dim shown As Date = sControl.Start
                ClearScheduler(sControl)
                AddHolidaysToScheduler()
                SetHolidays()
                sControl.Start = shown
                ' Re-running the click handler finds the holiday just saved and switches the panel
                ' to alter mode, which also re-enables the calendar.
                sControl_Click(sControl, EventArgs.Empty)
            End If
            ' True marks the key as handled even when nothing was saved.
            Return True
        ElseIf (keyData = (Keys.Control Or Keys.F4)) Then
            ' No Return follows, so the function returns False after the form closes.
            btnClose_Click(Me, Nothing)
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
#End Region


End Class
