' Drives the date-wise attendance screen and the attendance legends window through the main
' window's payroll gallery. The attendance test seeds two employees, picks a month, marks one day
' absent for one of them in the grid's bound table and saves through the navigation bar's Save
' link. It then counts and sums each employee's stored daily rows. Gallery navigation comes from
' PayrollGalleryTests.OpenFromGallery, and protected handlers are run through
' PayrollMoreTests.Raise.
Imports BELMEVEL.UI

''' <summary>Date-wise attendance and the attendance legends, opened from Tools > Payroll as the program opens them.</summary>
<Collection("Company")>
Public Class PayrollDateWiseTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub DateWiseAttendanceStoresEveryEmployeesDaysOfTheMonth()
        db.Execute("HomeCo", "INSERT INTO EmployeeMaster (EmployeeID, FullName) VALUES ('D-1', 'Dev Patil'), ('D-2', 'Dia Shah')")
        ' EmpID is assigned by the table, so it is read back by name before it is used in the grid
        ' filter and the final queries.
        Dim dev As Integer = CInt(db.Query("HomeCo", "SELECT EmpID FROM EmployeeMaster WHERE FullName = 'Dev Patil'").Rows(0)(0))
        Dim dia As Integer = CInt(db.Query("HomeCo", "SELECT EmpID FROM EmployeeMaster WHERE FullName = 'Dia Shah'").Rows(0)(0))
        Dim main As MDIMain = MDIMain.DefInstance
        ' This test does not use InMain. A timer answers the newest modal window with Yes every
        ' 200 ms so that a confirmation shown during the month change or the save cannot stop the
        ' test.
        Dim yes As New Timer With {.Interval = 200}
        AddHandler yes.Tick, Sub()
                                 ' LastOrDefault takes the most recently opened modal form, which
                                 ' is the one blocking the call in progress.
                                 Dim q As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                 If q IsNot Nothing Then q.DialogResult = DialogResult.Yes
                             End Sub
        Try
            main.Show()
            yes.Start()
            Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Date-wise Attendance")
            Dim month As DateTimePicker = CType(Field(f, "dtMonthYear"), DateTimePicker)
            month.Value = New Date(2026, 2, 1)
            ' Runs the picker's validating handler as leaving the field would, so that the grid
            ' holds the chosen month's rows when its table is read next.
            PayrollMoreTests.Raise(month, "OnValidating", New ComponentModel.CancelEventArgs())
            Dim days As DataTable = CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
            ' ParentID is compared as text, and Parameter must match including its trailing space.
            ' Index 4 is the fifth matching row, which the last assertion expects to be the
            ' month's fifth day.
            days.Select("ParentID = '" & dia & "' AND Parameter = 'Work Days '")(4)("Absent") = True
            Dim save As LinkLabel = CType(Field(f, "NavBarControl1"), Control).Controls.OfType(Of LinkLabel)().First(Function(l) l.Text = "Save")
            PayrollMoreTests.Raise(save, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(save.Links(0)))
        Finally
            ' The timer is disposed before the main window goes away, so no later tick answers a
            ' dialog that belongs to another test.
            yes.Dispose()
            main.Hide()
            main.Dispose()
        End Try
        ' Formats the COUNT and the SUM of RESULT as whole numbers joined by a space; for example,
        ' 28 rows with one of them at 0 give "28 27".
        Dim stored As Func(Of Integer, String) = Function(emp) String.Join(" ", db.Query("HomeCo", "SELECT COUNT(*), SUM(RESULT) FROM D_Attendance_Daily WHERE EMP_ID = " & emp).Rows(0).ItemArray.Select(Function(v) CDec(v).ToString("0")))
        Assert.Equal("28 28", stored(dev))
        Assert.Equal("28 27", stored(dia))
        Assert.Equal(New Date(2026, 2, 5), CDate(db.Query("HomeCo", "SELECT Dated FROM D_Attendance_Daily WHERE RESULT = 0 AND EMP_ID = " & dia).Rows.Cast(Of DataRow)().Single()(0)))
    End Sub

    <Fact>
    Public Sub TheAttendanceLegendsShowEachIconBesideItsTextInsideTheWindow()
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim table As TableLayoutPanel = CType(Field(PayrollGalleryTests.OpenFromGallery(main, "Attendance Legends"), "TableLayoutPanel1"), TableLayoutPanel)
                                       For Each c As Control In table.Controls
                                           Assert.Equal(If(TypeOf c Is DevExpress.XtraEditors.LabelControl, 1, 0), table.GetPositionFromControl(c).Column)
                                           Assert.InRange(c.Bottom, 0, table.ClientSize.Height)
                                       Next
                                   End Sub)
    End Sub
End Class
