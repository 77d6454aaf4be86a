Imports BELMEVEL.UI

''' <summary>The payroll masters, attendance screens, settings and report viewers opened from Tools > Payroll.</summary>
<Collection("Company")>
Public Class PayrollMoreTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    Private Shared Function OpenFromGallery(ByVal main As MDIMain, ByVal ParamArray path As String()) As Form
        Return PayrollGalleryTests.OpenFromGallery(main, path)
    End Function

    <Fact>
    Public Sub TheLeaveTypeAndLocationMastersSaveTheirRecords()
        PayrollGalleryTests.InMain(Sub(main)
                                       Dim f As Form = OpenFromGallery(main, "Masters", "Leave Types")
                                       CType(Field(f, "TxtLeaveName"), Control).Text = "Casual Leave"
                                       CType(Field(f, "TxtMax"), Control).Text = "12"
                                       CType(Field(f, "ChkCf"), CheckBox).Checked = True
                                       CType(Field(f, "TxtMaxCF"), Control).Text = "6"
                                       Press(f, Keys.Control Or Keys.A)
                                       f = OpenFromGallery(main, "Masters", "Location")
                                       CType(Field(f, "TxtName"), Control).Text = "Pune Works"
                                       Press(f, Keys.Control Or Keys.A)
                                   End Sub)
        Dim leave As DataRow = db.Query("HomeCo", "SELECT MaximumLeave, CarryForward, MaxCarryForward FROM LeaveMaster WHERE LeaveName = 'Casual Leave'").Rows(0)
        Assert.Equal("12 True 6", CDec(leave(0)).ToString("0.##") & " " & CBool(leave(1)) & " " & CDec(leave(2)).ToString("0.##"))
        Assert.Equal(1, db.Query("HomeCo", "SELECT LocationID FROM Location WHERE Location = 'Pune Works'").Rows.Count)
    End Sub
End Class
