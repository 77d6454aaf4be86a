''' <summary>The payroll Master Lists window (003 BaseMasterReports, no control box) as the payroll gallery opens it: its ribbon's Close closes it.</summary>
<Collection("Company")>
Public Class PayrollMasterListsCloseTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheRibbonsCloseButtonClosesTheWindow()
        PayrollGalleryTests.InMain(
            Sub(main)
                Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "Master Lists")
                f.Controls.OfType(Of Button)().Single(Function(b) b.Visible AndAlso b.Text = "Close").PerformClick()
                Application.DoEvents()
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub
End Class
