''' <summary>The voucher list's Refresh (012 frmEditVouchers, "frmEditVouchers" in the vouchers gallery) reads the vouchers again.</summary>
<Collection("Company")>
Public Class VoucherListRefreshTests
    ''' <summary>
    ''' Shared company database, used to seed and change vouchers in HomeCo directly while the
    ''' screens are open.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, each child before its own descendants, so a MenuStrip
    ''' nested in a container is found by type; Controls.Find only matches by name.
    ''' </summary>
    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) New Control() {x}.Concat(All(x)))
    End Function

    <Fact>
    Public Sub RefreshShowsAnAlteredVouchersNewValuesAndDropsADeletedOne()
        ' J-RF1 will be changed and P-RF2 deleted while the list is open, so Refresh has to both
        ' re-read values and drop rows.
        db.Execute("HomeCo", "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Reference, Amount) VALUES (4, '2027-06-13', 'Journal', 'J-RF1', 'RF-OLD', 300)",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Reference, Amount) VALUES (1, '2027-06-13', 'Payment', 'P-RF2', 'RF-GONE', 40)")
        ScreenDriving.WithMain(
            Sub(main)
                Dim list As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "frmEditVouchers")
                Dim grd As DataGridView = CType(list.Controls.Find("grd", True).Single(), DataGridView)
                ' A function rather than an array, so each call reads the grid as it stands at
                ' that moment, before and after Refresh.
                Dim references = Function() grd.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("Reference").Value)).ToArray()
                Assert.Contains("RF-GONE", references())
                ' Altered and deleted on their voucher screens meanwhile.
                db.Execute("HomeCo", "UPDATE Vouchers SET Reference = 'RF-NEW', Amount = 350 WHERE VoucherNumber = 'J-RF1'", "DELETE FROM Vouchers WHERE VoucherNumber = 'P-RF2'")
                ' The text includes the mnemonic ampersand; Single fails when the menus hold no
                ' such item or more than one.
                All(list).OfType(Of MenuStrip)().SelectMany(Function(m) m.Items.Cast(Of ToolStripItem)()).Single(Function(i) i.Text = "&Refresh").PerformClick()
                Dim row As DataGridViewRow = grd.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells("VoucherNumber").Value) = "J-RF1")
                Assert.Equal("RF-NEW", row.Cells("Reference").Value)
                ' CDec makes the comparison independent of the numeric type the cell holds.
                Assert.Equal(350D, CDec(row.Cells("Amount").Value))
                Assert.DoesNotContain("RF-GONE", references())
                ' EntityType has to stay hidden after the grid is reloaded.
                Assert.False(grd.Columns("EntityType").Visible)
            End Sub)
    End Sub
End Class
