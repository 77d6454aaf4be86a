' Checks the payroll masters kept in the base screen's record list: each is saved, shown again
' from the list, then deleted. It adds two narrower checks, one on CTimer's elapsed-time
' arithmetic and one on how Payroll Settings handles closing. SaveShowAndDelete holds the shared
' round trip: fill in and save, close, reopen, choose the record in cmbUnderView, read the screen,
' and delete with Alt+D while InMain answers Yes. Each test then confirms the database row is
' gone.
Imports BELMEVEL.UI

''' <summary>The payroll masters kept in the base screen's record list (Tools > Payroll > Masters): saved, shown again, deleted.</summary>
<Collection("Company")>
Public Class PayrollMastersTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Saves what fill types in master caption, opens it again, chooses name in its record list,
    ''' reads the screen with read, deletes it (Alt+D, Yes); what read gave.</summary>
    Private Shared Function SaveShowAndDelete(ByVal caption As String, ByVal name As String, ByVal fill As Action(Of Form), ByVal read As Func(Of Form, String)) As String
        ' The value is set inside the InMain callback and returned after InMain finishes.
        Dim shown As String = Nothing
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Masters", caption)
                                       fill(f)
                                       Press(f, Keys.Control Or Keys.A)
                                       ' Closing and reopening makes the values shown come from
                                       ' the stored record rather than from the screen that was
                                       ' just typed into.
                                       f.Close()
                                       f = PayrollGalleryTests.OpenFromGallery(main, "Masters", caption)
                                       Dim list As ComboBox = CType(Field(f, "cmbUnderView"), ComboBox)
                                       ' If the save failed, FindStringExact gives -1, nothing is
                                       ' selected, and read sees an empty screen, so the caller's
                                       ' comparison fails.
                                       list.SelectedIndex = list.FindStringExact(name)
                                       shown = read(f)
                                       Press(f, Keys.Alt Or Keys.D)
                                       ' The deleted name must no longer be in the record list on
                                       ' the same screen.
                                       Assert.Equal(-1, list.FindStringExact(name))
                                   End Sub, answerYes:=True)
        Return shown
    End Function

    <Fact>
    Public Sub AWeeklyOffIsShownAgainFromTheListAndDeleted()
        Dim shown As String = SaveShowAndDelete("Weekly Off", "Night Shift Off",
            Sub(f)
                CType(Field(f, "TxtName"), Control).Text = "Night Shift Off"
                Dim days As CheckedListBox = CType(Field(f, "ChkListDays"), CheckedListBox)
                days.SetItemChecked(days.FindStringExact("Friday"), True)
            End Sub,
            Function(f) CType(Field(f, "TxtName"), Control).Text & " " & String.Join(",", CType(Field(f, "ChkListDays"), CheckedListBox).CheckedItems.Cast(Of Object)()))
        Assert.Equal("Night Shift Off Friday", shown)
        Assert.Empty(db.Query("HomeCo", "SELECT WeeklyOffID FROM WeeklyOff WHERE DayName = 'Night Shift Off'").Rows)
    End Sub

    <Fact>
    Public Sub ALocationIsShownAgainFromTheListAndDeleted()
        Dim shown As String = SaveShowAndDelete("Location", "Nashik Yard",
            Sub(f) CType(Field(f, "TxtName"), Control).Text = "Nashik Yard",
            Function(f) CType(Field(f, "TxtName"), Control).Text)
        Assert.Equal("Nashik Yard", shown)
        Assert.Empty(db.Query("HomeCo", "SELECT LocationID FROM Location WHERE Location = 'Nashik Yard'").Rows)
    End Sub

    <Fact>
    Public Sub ALoanTypeIsShownAgainFromTheListAndDeleted()
        Dim shown As String = SaveShowAndDelete("Loan Types", "Marriage Advance",
            Sub(f) CType(Field(f, "TxtName"), Control).Text = "Marriage Advance",
            Function(f) CType(Field(f, "TxtName"), Control).Text)
        Assert.Equal("Marriage Advance", shown)
        Assert.Empty(db.Query("HomeCo", "SELECT LoanID FROM LoanMaster WHERE LoanName = 'Marriage Advance'").Rows)
    End Sub

    <Fact>
    Public Sub ALeaveTypeIsShownAgainFromTheListAndDeleted()
        Dim shown As String = SaveShowAndDelete("Leave Types", "Earned Leave",
            Sub(f)
                CType(Field(f, "TxtLeaveName"), Control).Text = "Earned Leave"
                CType(Field(f, "TxtMax"), Control).Text = "15"
            End Sub,
            Function(f) CType(Field(f, "TxtLeaveName"), Control).Text & " " & CType(Field(f, "TxtMax"), Control).Text)
        ' After reloading, the screen shows the maximum with two decimals, so the "15" typed in
        ' reads back as "15.00".
        Assert.Equal("Earned Leave 15.00", shown)
        Assert.Empty(db.Query("HomeCo", "SELECT LeaveID FROM LeaveMaster WHERE LeaveName = 'Earned Leave'").Rows)
    End Sub

    ''' <summary>CTimer over a start and a stop count whose low words lie either side of 2^31: 1000 ticks at 1000 Hz.</summary>
    <Fact>
    Public Sub ATimerAcrossTheLowWordsTopBitGivesTheSecondsBetween()
        Dim t As Type = Type.GetType("BELMEVEL.Payroll.CTimer, BELMEVEL.Payroll", True)
        ' GetUninitializedObject creates the timer without running its constructor, so only the
        ' fields set below affect TimeElapsed.
        Dim timer As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(t)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' As unsigned values these low words are 2^31 - 500 and 2^31 + 500, which are 1000 counts
        ' apart. As signed integers, the end count is smaller than the start.
        For Each count In {("m_CounterStart", Integer.MaxValue - 499), ("m_CounterEnd", Integer.MinValue + 500)}
            ' LARGE_INTEGER is a structure. It is held boxed as ValueType so that SetValue changes
            ' the boxed copy, and that box is then stored in the timer field.
            Dim large As ValueType = CType(Activator.CreateInstance(t.GetNestedType("LARGE_INTEGER", flags)), ValueType)
            large.GetType().GetField("lowpart", flags Or Reflection.BindingFlags.Public).SetValue(large, count.Item2)
            t.GetField(count.Item1, flags).SetValue(timer, large)
        Next
        ' At 1000 counts per second, 1000 counts give 1.0 second.
        t.GetField("m_crFrequency", flags).SetValue(timer, 1000D)
        Assert.Equal(1.0, CDbl(t.GetProperty("TimeElapsed").GetValue(timer)))
    End Sub

    ''' <summary>Payroll Settings: the time format chosen on the Pay Slip Settings tab is saved and shown again; the
    ''' close box only hides the window, a close as the program exits goes ahead.</summary>
    <Fact>
    Public Sub PayrollSettingsKeepTheTimeFormatChosenAndCloseWithTheProgram()
        Dim shown As String = Nothing
        ' The event args live outside the callback so that their Cancel flags can be checked after
        ' InMain returns.
        Dim onCloseBox As New FormClosingEventArgs(CloseReason.UserClosing, False), onExit As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Payroll Settings")
                                       Dim format As ComboBox = CType(Field(f, "cmdTimeFormat"), ComboBox)
                                       ' The time format combo must sit on the Pay Slip Settings
                                       ' tab page.
                                       Assert.Same(Field(f, "XtraTabPage2"), format.Parent)
                                       format.SelectedIndex = format.FindStringExact("24 Hours")
                                       ' The company name is set so that the saved settings row
                                       ' can be found by the query below.
                                       CType(Field(f, "txtCompanyName"), Control).Text = "Time Co"
                                       CType(Field(f, "btnOK"), Button).PerformClick()
                                       f = PayrollGalleryTests.OpenFromGallery(main, "Payroll Settings")
                                       shown = CType(Field(f, "cmdTimeFormat"), ComboBox).Text
                                       ' The same window gets both closing events: the close box
                                       ' must be cancelled (the window is only hidden) and the
                                       ' exit close must not be.
                                       PayrollMoreTests.Raise(f, "OnFormClosing", onCloseBox)
                                       PayrollMoreTests.Raise(f, "OnFormClosing", onExit)
                                   End Sub)
        Assert.Equal("24 Hours", shown)
        Assert.Equal("24 Hours", CStr(db.Query("HomeCo", "SELECT fldTimeFormat FROM tblPayrollFeatures WHERE fldCompanyName = 'Time Co'").Rows(0)(0)))
        Assert.True(onCloseBox.Cancel)
        Assert.False(onExit.Cancel)
    End Sub
End Class
