' Checks payroll master windows opened from the Masters gallery. SaveThreeWithAltC saves three
' names in one opening, using Alt+C before the second and again before the third, after the second
' has been picked in the list. The tests require the table to grow by exactly three with all three
' names present, so no save may overwrite an earlier record. The holiday test selects two dates in
' one opening, raising the calendar's and a control's protected events by reflection, and requires
' both to be stored. The employee test raises a key press on the class grid and requires the
' master panel to record that grid as its changed control.
Imports BELMEVEL.UI

''' <summary>Payroll masters (Tools > Payroll > Masters): a new entry after Alt+C, or a second new holiday, is added as a new record; a key in the employee's class grid is taken.</summary>
<Collection("Company")>
Public Class PayrollCreateNewTests
    ''' <summary>
    ''' Tests compare row counts before and after because other tests in the collection also add
    ''' rows to these tables.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>In master caption: saves first; Alt+C, saves second; picks second in the list; Alt+C, saves third.</summary>
    Private Shared Sub SaveThreeWithAltC(ByVal caption As String, ByVal nameBox As String, ByVal first As String, ByVal second As String, ByVal third As String)
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Masters", caption)
                                       Dim list As ComboBox = CType(Field(f, "cmbUnderView"), ComboBox)
                                       ' The first name is saved straight after opening, without
                                       ' Alt+C.
                                       CType(Field(f, nameBox), Control).Text = first
                                       Press(f, Keys.Control Or Keys.A)
                                       Press(f, Keys.Alt Or Keys.C)
                                       CType(Field(f, nameBox), Control).Text = second
                                       Press(f, Keys.Control Or Keys.A)
                                       ' Picking the second record loads it into the form. Alt+C
                                       ' must then start a new entry, or saving the third would
                                       ' overwrite the second.
                                       list.SelectedIndex = list.FindStringExact(second)
                                       Press(f, Keys.Alt Or Keys.C)
                                       CType(Field(f, nameBox), Control).Text = third
                                       Press(f, Keys.Control Or Keys.A)
                                       ' Closing inside InMain lets the callers count rows only
                                       ' after every save has finished.
                                       f.Close()
                                   End Sub)
    End Sub

    <Fact>
    Public Sub ALocationAfterAltCIsAddedAndTheFirstIsKept()
        ' Taking the count first lets the later check measure only what this test adds.
        Dim before As Integer = db.Query("HomeCo", "SELECT LocationID FROM Location").Rows.Count
        SaveThreeWithAltC("Location", "TxtName", "Akola Depot", "Beed Depot", "Chanda Depot")
        ' A growth of exactly three means none of the three saves replaced an earlier record.
        Assert.Equal(before + 3, db.Query("HomeCo", "SELECT LocationID FROM Location").Rows.Count)
        ' Checking the names confirms that the three new rows are the ones just typed.
        Assert.Equal(3, db.Query("HomeCo", "SELECT LocationID FROM Location WHERE Location IN ('Akola Depot', 'Beed Depot', 'Chanda Depot')").Rows.Count)
    End Sub

    <Fact>
    Public Sub ALoanTypeAfterAltCIsAddedAndTheFirstIsKept()
        ' The same check for loan types, counted by LoanID in LoanMaster.
        Dim before As Integer = db.Query("HomeCo", "SELECT LoanID FROM LoanMaster").Rows.Count
        SaveThreeWithAltC("Loan Types", "TxtName", "Appliance Loan", "Bicycle Loan", "Computer Loan")
        Assert.Equal(before + 3, db.Query("HomeCo", "SELECT LoanID FROM LoanMaster").Rows.Count)
        Assert.Equal(3, db.Query("HomeCo", "SELECT LoanID FROM LoanMaster WHERE LoanName IN ('Appliance Loan', 'Bicycle Loan', 'Computer Loan')").Rows.Count)
    End Sub

    <Fact>
    Public Sub ALeaveTypeAfterAltCIsAddedAndTheFirstIsKept()
        ' The same check for leave types, whose name box is TxtLeaveName instead of TxtName.
        Dim before As Integer = db.Query("HomeCo", "SELECT LeaveID FROM LeaveMaster").Rows.Count
        SaveThreeWithAltC("Leave Types", "TxtLeaveName", "Adoption Leave", "Bereavement Leave", "Compensatory Leave")
        Assert.Equal(before + 3, db.Query("HomeCo", "SELECT LeaveID FROM LeaveMaster").Rows.Count)
        Assert.Equal(3, db.Query("HomeCo", "SELECT LeaveID FROM LeaveMaster WHERE LeaveName IN ('Adoption Leave', 'Bereavement Leave', 'Compensatory Leave')").Rows.Count)
    End Sub

    <Fact>
    Public Sub TwoNewHolidaysInOneOpeningAreBothSaved()
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Masters", "Holiday Calendar")
                                       Dim navigator As MonthCalendar = CType(Field(f, "dtNavigator"), MonthCalendar)
                                       ' Both dates fall in the current year, so they sit in the
                                       ' same calendar year the window shows.
                                       For Each holiday As KeyValuePair(Of Date, String) In {New KeyValuePair(Of Date, String)(New Date(Today.Year, 10, 2), "Gandhi Jayanti"), New KeyValuePair(Of Date, String)(New Date(Today.Year, 11, 1), "State Day")}
                                           ' SetDate only moves the calendar. OnDateSelected is
                                           ' raised by reflection so the form's date handler runs,
                                           ' followed by OnClick on sControl.
                                           navigator.SetDate(holiday.Key)
                                           PayrollMoreTests.Raise(navigator, "OnDateSelected", New DateRangeEventArgs(holiday.Key, holiday.Key))
                                           PayrollMoreTests.Raise(CType(Field(f, "sControl"), Control), "OnClick", EventArgs.Empty)
                                           CType(Field(f, "txtHoliday"), Control).Text = holiday.Value
                                           ' Each holiday is saved with Ctrl+S before the next
                                           ' date is picked, so the second save follows a first in
                                           ' the same opening.
                                           Press(f, Keys.Control Or Keys.S)
                                       Next
                                       f.Close()
                                   End Sub)
        ' Counting through HolidayDetl requires each description to have its detail row, not just
        ' a master row.
        Assert.Equal(2, db.Query("HomeCo", "SELECT m.ID FROM HolidayDetl d JOIN HolidayMaster m ON m.ID = d.HolidayMasterID WHERE m.Description IN ('Gandhi Jayanti', 'State Day')").Rows.Count)
    End Sub

    <Fact>
    Public Sub AKeyInTheEmployeesClassGridIsTaken()
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Masters", "Employee")
                                       Dim grid As Control = CType(Field(f, "classGrid"), Control)
                                       ' OnKeyDown is protected, so a Down key is raised on the
                                       ' class grid by reflection.
                                       PayrollMoreTests.Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.Down))
                                       ' Assert.Same requires the panel's ChangedControl to be
                                       ' this very grid instance.
                                       Assert.Same(grid, CType(Field(f, "m_pnlMaster"), BELMEVEL.MasterPanel).ChangedControl)
                                   End Sub)
    End Sub
End Class
