' Checks that POS bills get numbers from their voucher type's series. Each test seeds a stock
' item, ledgers and a tender under names of its own in the shared HomeCo database. It then drives
' the POS window through SaveBill and reads the results back with SQL. The first test saves two
' bills from two separate openings of the window and requires two different voucher numbers. The
' second saves a bill and then a sales voucher, and requires Prev on a new bill to reach the bill.
' SaveBill is Friend Shared so other test classes can save a bill the same way.
Imports System.Data

''' <summary>POS bills (012 frmPOS, "POS Invoice" in the vouchers gallery) numbered in their voucher type's series (004 NumberingVoucher).</summary>
<Collection("Company")>
Public Class POSBillNumberTests
    ''' <summary>
    ''' The fixture is shared by every test in the Company collection, so queries here select by the
    ''' names each test seeds, not by row counts.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the POS window from the gallery, bills one of item at rate, tenders on the first tender with a ledger, saves and closes the window; the messages shown.</summary>
    Friend Shared Function SaveBill(ByVal db As CompanyDatabaseFixture, ByVal main As BELMEVEL.UI.MDIMain, ByVal item As String, ByVal rate As String, ByVal tendered As String) As List(Of String)
        ' The payment options list the tenders 1 to 3 only (SALESTYPE).
        Dim tender As String = CStr(db.Query("HomeCo", "SELECT TOP 1 t.Name FROM tblTender t INNER JOIN LEDGER l ON l.ID = t.LedgerID WHERE t.ID IN (1, 2, 3) ORDER BY t.ID").Rows(0)(0))
        ' Each call opens a new window, so two calls exercise numbering across two openings rather
        ' than two bills in one window.
        Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "POS Invoice")
        ' Row 1 takes the item in column 3, the quantity in column 4 and the rate in column 6.
        ' With quantity 1, the bill total equals the rate, which is why the callers tender the
        ' rate, 30 for 30.
        OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 3, item)
        OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 4, "1")
        OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 6, rate)
        ' The first delegate gets each modal dialog raised while the second one runs, and the
        ' collected messages are returned.
        Return VoucherJobsTests.Answering(Sub(d)
                                              Dim tenders As GridExtensions.DataEntryGrid = d.Controls.Find("grd", True).OfType(Of GridExtensions.DataEntryGrid)().SingleOrDefault()
                                              ' Only the tender dialog holds a DataEntryGrid named
                                              ' grd; any other dialog is closed so the action can
                                              ' go on.
                                              If tenders Is Nothing Then d.Close() : Return
                                              ' Single throws unless exactly one row reads the
                                              ' tender name in column 1; the tendered amount goes
                                              ' into column 3 of that row.
                                              OtherVoucherWindowsTests.Enter(d, "grd", Enumerable.Range(1, tenders.RowCount).Single(Function(r) tenders(r, 1).Text = tender), 3, tendered)
                                              CType(d.Controls.Find("btnAccept", True).Single(), Button).PerformClick()
                                          End Sub,
                                          Sub()
                                              ' Tender comes before Save and raises the tender
                                              ' dialog handled above. Closing the window
                                              ' afterwards lets the next call start a fresh
                                              ' opening.
                                              CType(Field(f, "ButtonTender"), Button).PerformClick()
                                              CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                              f.Close()
                                          End Sub)
    End Function

    <Fact>
    Public Sub TwoBillsFromTwoOpeningsOfTheWindowTakeNumbersOfTheirOwn()
        ' The 'Number' prefix keeps these rows apart from other tests' rows in the shared
        ' database.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Number Mug')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Number Sales', 230), ('Number Drawer', 210)", "INSERT INTO tblTender (Name, LedgerID) SELECT 'Number tender', ID FROM LEDGER WHERE Name = 'Number Drawer'")
        ScreenDriving.WithMain(Sub(main)
                                   SaveBill(db, main, "Number Mug", "30", "30")
                                   SaveBill(db, main, "Number Mug", "30", "30")
                               End Sub)
        ' Vouchers are found through their InventoryAllocation rows for the item. Each bill here
        ' has one line, so two bills give exactly two numbers.
        Dim numbers = db.Query("HomeCo", "SELECT VoucherNumber FROM Vouchers WHERE VouchersID IN (SELECT i.VouchersID FROM InventoryAllocation i INNER JOIN tblStockItem s ON s.ID = i.StockItemsID WHERE s.Name = 'Number Mug')").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
        Assert.Equal(2, numbers.Length)
        Assert.NotEqual(numbers(0), numbers(1))
    End Sub

    <Fact>
    Public Sub PrevOnANewBillStepsOverTheSalesInvoiceOfTheSeriesToTheLastBill()
        ' 'Prev Buyer' has no parent and is the party of the sales voucher below.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Prev Mug')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Prev Sales', 230), ('Prev Drawer', 210), ('Prev Tax', 140)", "INSERT INTO LEDGER (Name) VALUES ('Prev Buyer')", "INSERT INTO tblTender (Name, LedgerID) SELECT 'Prev tender', ID FROM LEDGER WHERE Name = 'Prev Drawer'")
        ScreenDriving.WithMain(Sub(main)
                                   SaveBill(db, main, "Prev Mug", "35", "35")
                                   ' The sales voucher is saved after the POS bill, so it is the
                                   ' newest voucher when the new POS bill opens.
                                   Dim sale As Form = VoucherEntryTests.OpenVoucher(main, "Sales")
                                   VoucherEntryTests.Enter(sale, 1, 3, "Prev Buyer")
                                   ' Row 1 debits the buyer 70 in column 8, and row 2 credits the
                                   ' tax ledger 70 in column 9; Ctrl+A saves it.
                                   VoucherEntryTests.Enter(sale, 1, 8, "70")
                                   VoucherEntryTests.Enter(sale, 2, 3, "Prev Tax")
                                   VoucherEntryTests.Enter(sale, 2, 9, "70")
                                   Press(sale, Keys.Control Or Keys.A)
                                   sale.Close()
                                   Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "POS Invoice")
                                   ' Prev from an empty new bill must pass over the sales voucher.
                                   ' The expected row is column 3 and column 6 joined by a bar:
                                   ' item and rate, 35.00.
                                   CType(f.Controls.Find("btnPrev", True).Single(), Button).PerformClick()
                                   Assert.Equal({"Prev Mug|35.00"}, OtherVoucherWindowsTests.Rows(f, "POSCash", 1, 3, 6))
                               End Sub)
    End Sub
End Class
