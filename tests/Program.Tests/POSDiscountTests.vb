' Saves a POS bill whose line carries a discount, reloads that bill in the same window, and checks
' that the line still shows item, rate, discount and amount. Answering wraps the whole window
' session, so the tender dialog raised during saving is filled in with the bill's total. The
' voucher is found by a fixed invoice number and reloaded through the window's non-public
' LoadVoucher(Integer) by reflection.
Imports System.Reflection

''' <summary>A line's discount on a POS bill (012 frmPOS), kept with the bill.</summary>
<Collection("Company")>
Public Class POSDiscountTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub AReopenedBillShowsItsLinesDiscount()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Lamp D')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Shop Sales D', 230)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Drawer D', 210)", "INSERT INTO tblTender (Name, LedgerID) SELECT 'Drawer tender', ID FROM LEDGER WHERE Name = 'Drawer D'")
        ' The payment options list the tenders 1 to 3 only (SALESTYPE); the first of them with a ledger is paid with.
        Dim tender As String = CStr(db.Query("HomeCo", "SELECT TOP 1 t.Name FROM tblTender t INNER JOIN LEDGER l ON l.ID = t.LedgerID WHERE t.ID IN (1, 2, 3) ORDER BY t.ID").Rows(0)(0))
        Answering(Sub(d)
                      Dim tenders As GridExtensions.DataEntryGrid = d.Controls.Find("grd", True).OfType(Of GridExtensions.DataEntryGrid)().SingleOrDefault()
                      If tenders Is Nothing Then d.Close() : Return
                      ' 270 is the bill total: 2 × 150 = 300, less 10 % from column 8, gives 270.
                      ' The tender has to match it for the save to go through.
                      OtherVoucherWindowsTests.Enter(d, "grd", Enumerable.Range(1, tenders.RowCount).Single(Function(r) tenders(r, 1).Text = tender), 3, "270")
                      CType(d.Controls.Find("btnAccept", True).Single(), Button).PerformClick()
                  End Sub,
                  Sub() ScreenDriving.WithMain(
                      Sub(main)
                          Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "POS Invoice")
                          ' A fixed invoice number lets the saved voucher be looked up by number
                          ' below.
                          f.Controls.Find("txtInvoiceNo", True).Single().Text = "POS-D1"
                          OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 3, "Lamp D")
                          OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 4, "2")
                          OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 6, "150")
                          ' Column 8 takes the line's discount, 10. The assertion shows the line
                          ' amount comes out as 270, a percentage off 300.
                          OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 8, "10")
                          CType(Field(f, "ButtonTender"), Button).PerformClick()
                          CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()

                          Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'POS-D1'").Rows(0)(0))
                          ' The overload is chosen by its single Integer parameter; the same
                          ' window is reloaded instead of a new one being opened.
                          f.GetType().GetMethod("LoadVoucher", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {GetType(Integer)}, Nothing).Invoke(f, New Object() {id})
                          Dim grd As GridExtensions.DataEntryGrid = CType(f.Controls.Find("POSCash", True).Single(), GridExtensions.DataEntryGrid)
                          ' Item, rate, discount and amount are joined by spaces, so any lost
                          ' discount changes both the third and the fourth value.
                          Assert.Equal("Lamp D 150.00 10 270.00", String.Join(" ", grd(1, 3).Text, grd(1, 6).Text, grd(1, 8).Text, grd(1, 9).Text))
                      End Sub))
    End Sub
End Class
