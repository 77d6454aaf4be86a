' Checks that a sales voucher is named by its voucher type, Sales, and not by its entity type,
' SalesVoucher, both on the home page and in the voucher list. The home page is created by type
' name from the program assembly and shown on its own. The list is opened through the gallery. The
' seeded voucher is deleted in Finally so the shared company keeps no trace of it whichever
' assertion fails.
Imports System.Data
Imports BELMEVEL.UI

''' <summary>The voucher type's name where the home page's recent vouchers (010 frmHomePage) and the voucher list (012 frmEditVouchers) name a voucher's kind.</summary>
<Collection("Company")>
Public Class VoucherTypeNamesTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheHomePageAndTheVoucherListNameASalesVoucherByItsTypeNotItsClass()
        db.Execute("HomeCo", "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, PartyName, Amount) VALUES (5, '2029-12-31', 'SalesVoucher', 'S-TN1', 'Type Buyer', 90)")
        Try
            ' The form is found by its full type name in MDIMain's assembly and created from that
            ' type.
            Using home As Form = CType(Activator.CreateInstance(GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmHomePage")), Form)
                home.Show()
                ' DoEvents lets pending messages run so the page's HTML and last-entry label are
                ' in place before they are read.
                Application.DoEvents()
                Assert.Contains("<td>Sales</td><td>S-TN1</td>", Field(home, "pageHtml").ToString())
                Assert.Equal("Last Entry: Sales S-TN1", CType(Field(home, "lblLastEntry"), Label).Text)
            End Using
            Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(
                Sub(main)
                    Dim list As DataGridView = CType(OtherVoucherWindowsTests.OpenFromGallery(main, "frmEditVouchers").Controls.Find("grd", True).Single(), DataGridView)
                    Dim row As DataGridViewRow = list.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells("VoucherNumber").Value) = "S-TN1")
                    Assert.Equal("Sales", row.Cells("VoucherType").Value)
                    ' The type name is shown while EntityType stays hidden.
                    Assert.False(list.Columns("EntityType").Visible)
                End Sub))
        Finally
            db.Execute("HomeCo", "DELETE FROM Vouchers WHERE VoucherNumber = 'S-TN1'")
        End Try
    End Sub
End Class
