''' <summary>The bill's sub-total, total, tendered and balance on the POS screen (012 frmPOS).</summary>
<Collection("Company")>
Public Class PosTotalsTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ABillOfTwoItemsShowsItsTotalAndBalanceBesideTheItems()
        ' Both stock items must exist so that the names typed into the item grid are found.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Kettle T')", "INSERT INTO tblStockItem (Name) VALUES ('Toaster T')")
        ScreenDriving.WithMain(
            Sub(main)
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "POS Invoice")
                ' Two lines of 2 at 150 and 1 at 220, so the figures come to 2×150 + 1×220 = 520.
                OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 3, "Kettle T")
                OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 4, "2")
                OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 6, "150")
                OtherVoucherWindowsTests.Enter(f, "POSCash", 2, 3, "Toaster T")
                OtherVoucherWindowsTests.Enter(f, "POSCash", 2, 4, "1")
                OtherVoucherWindowsTests.Enter(f, "POSCash", 2, 6, "220")
                ' Lets the screen process the entries before the labels are read.
                Application.DoEvents()
                Dim items As Control = f.Controls.Find("POSCash", True).Single()
                ' Nothing else is entered, so all three figures are expected to equal that 520.00.
                For Each name As String In {"lblSubTotal", "lblTotal", "lblBalance"}
                    Dim figure As Label = CType(Field(f, name), Label)
                    Assert.Equal("520.00", figure.Text)
                    ' On the screen, beside the items (not under them).
                    Assert.Same(f, figure.FindForm())
                    Assert.True(figure.Visible)
                    ' The label's screen rectangle must not overlap the grid's, so it is neither
                    ' under nor over the items.
                    Assert.False(items.RectangleToScreen(items.ClientRectangle).IntersectsWith(figure.RectangleToScreen(figure.ClientRectangle)))
                Next
            End Sub)
    End Sub
End Class
