''' <summary>The refusals of the POS bill (012 frmPOS) and the physical stock entry (012 frmPhysicalStock) in the payment window's words (012 frmVoucher.ErrorText).</summary>
<Collection("Company")>
Public Class RefusalSentenceTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub APartTenderedBillAndAnEmptyPhysicalStockAreRefusedInSentences()
        ' The inserts must stay in this order: the tender row takes its LedgerID from the drawer
        ' ledger inserted just before it.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Refused Jug')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Refused Sales', 230), ('Refused Drawer', 210)", "INSERT INTO tblTender (Name, LedgerID) SELECT 'Refused tender', ID FROM LEDGER WHERE Name = 'Refused Drawer'")
        Dim seen As New List(Of String)
        ScreenDriving.WithMain(Sub(main)
                                   seen.AddRange(POSBillNumberTests.SaveBill(db, main, "Refused Jug", "80", "50"))
                                   Dim stock As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Physical Stock")
                                   ' The physical stock window is saved with no item entered. Each
                                   ' modal box that opens is closed, and its text is added to
                                   ' seen.
                                   seen.AddRange(VoucherJobsTests.Answering(Sub(d) d.Close(), Sub() CType(stock.Controls.Find("btnSave", True).Single(), Button).PerformClick()))
                               End Sub)
        ' Assert.Equal compares the lists in order, so the bill's refusal must come before the
        ' stock entry's, as the two saves above run.
        Assert.Equal({"The debit and credit totals of the entry do not match.", "An entry needs at least one stock item."}, seen)
    End Sub
End Class
