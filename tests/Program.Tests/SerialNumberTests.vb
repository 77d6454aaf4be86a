' Checks that stock items kept by serial number, once entered in a sales voucher, stock journal,
' manufacturing journal, physical stock entry or POS bill, raise the serial number window. The
' names typed there must be saved under the line's batch. A timer answers each modal window, and
' the names are read back by joining serial numbers through batch allocations to vouchers. Typing
' builds that answer: it feeds one queued list to each serial number window and records every
' window's type name, so tests can assert which windows opened and in what order. ReopenAndSave
' saves each voucher again, and the names must not change.
Imports System.Data
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports DRADEREL

''' <summary>
''' Serial numbers: an item kept by serial number (013's item screen) entered on a voucher's item line opens the serial
''' number window (012 frmSerialNo); the numbers are saved under the line's batch (BatchSerialNumbers) and the
''' serial number details report lists them.
''' </summary>
<Collection("Company")>
Public Class SerialNumberTests
    ''' <summary>
    ''' Shared company fixture; Query and Execute run SQL on the named database.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Moves to the cell, starts an edit, writes into the grid's single edit text box and commits.
    ''' ConfirmChanges must return True, with text as the assertion message so a refused value names
    ''' itself.
    ''' </summary>
    Private Shared Sub Type(ByVal g As GridExtensions.DataEntryGrid, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        g.CurrentCell.MoveTo(row, col)
        g.CurrentCell.StartEdit()
        g.Controls.OfType(Of TextBox)().Single().Text = text
        Assert.True(g.CurrentCell.ConfirmChanges(), text)
    End Sub

    ''' <summary>Answers each serial number window with the next of numbers (typed in its rows, then OK) and notes each window's name; other windows are closed.</summary>
    Private Shared Function Typing(ByVal opened As List(Of String), ByVal ParamArray numbers As String()()) As Action(Of Form)
        ' The queue order is the order in which serial number windows are expected to open; a
        ' window beyond the given lists would hit Dequeue on an empty queue and throw.
        Dim queued As New Queue(Of String())(numbers)
        Return Sub(f)
                   ' Every modal window is noted, including ones that get closed, so an unexpected
                   ' window shows up in opened.
                   opened.Add(f.GetType().Name)
                   If f.GetType().Name <> "frmSerialNo" Then f.Close() : Return
                   Dim names As String() = queued.Dequeue()
                   ' BeginInvoke defers the typing to the window's own message loop, so the grid
                   ' is filled once the window is running rather than inside the timer tick.
                   f.BeginInvoke(New Action(Sub()
                                                For i As Integer = 0 To names.Length - 1
                                                    ' Grid rows start at 1 and column 2 takes the
                                                    ' number, so the first list entry goes to row 1.
                                                    Type(CType(Field(f, "grd"), GridExtensions.DataEntryGrid), i + 1, 2, names(i))
                                                Next
                                                ' OK closes the window and hands the typed numbers
                                                ' back to the voucher line.
                                                CType(Field(f, "ButtonOK"), Button).PerformClick()
                                            End Sub))
               End Sub
    End Function

    ''' <summary>The serial numbers saved under the batch lines of the vouchers matching where (on Vouchers v).</summary>
    Private Function Saved(ByVal where As String) As String()
        ' Sorted by name so the assertions see a fixed order whatever order the lines were entered
        ' in.
        Return db.Query("HomeCo", "SELECT s.Name FROM BatchSerialNumbers s INNER JOIN BatchAllocations b ON b.BatchAllocationsID = s.BatchAllocationsID INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID WHERE " & where & " ORDER BY s.Name").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>Opens the saved voucher matching where (on Vouchers v) in the window of its kind, as the voucher list does, and saves it again.</summary>
    Private Sub ReopenAndSave(ByVal main As Form, ByVal where As String)
        ' ForRow receives the row's ID, voucher type and entity type and opens the window of that
        ' voucher's kind; Using disposes the window after the save.
        Using reopened As Form = BELMEVEL.Transaction.frmVouchers.ForRow(db.Query("HomeCo", "SELECT v.VouchersID, v.VoucherTypesID, v.EntityType FROM Vouchers v WHERE " & where).Rows(0))
            reopened.MdiParent = main
            reopened.Show()
            ' Saving again without changes must leave the stored serial numbers as they were.
            CType(reopened.Controls.Find("btnSave", True).Single(), Button).PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ASerialNumberedItemsLineTakesItsSerialNumbersWhichAreSavedAndReloadedWithTheVoucher()
        ' TrackSerialNumbers = 1 makes the item need serial numbers, and ParentID 230 places the
        ' sales ledger under an existing group.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Serial Buyer')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Serial Sales', 230)",
                   "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Phone SN', 1)")
        Dim opened As New List(Of String)
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Sales")
                                      voucher.Controls.Find("txt_Narration", True).Single().Text = "Serials sold"
                                      VoucherEntryTests.Enter(voucher, 1, 3, "Serial Buyer")
                                      VoucherEntryTests.Enter(voucher, 1, 8, "200")
                                      ' The first modal window is the inventory allocation window
                                      ' and the second the serial number window; the count of
                                      ' opened tells them apart inside the deferred action.
                                      VoucherJobsTests.Answering(Sub(f)
                                                                     opened.Add(f.GetType().Name)
                                                                     f.BeginInvoke(New Action(Sub()
                                                                                                  Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                                                  If opened.Count = 2 Then
                                                                                                      ' Two names for the two units entered on the
                                                                                                      ' allocation line.
                                                                                                      Type(g, 1, 2, "IMEI-1") : Type(g, 2, 2, "IMEI-2")
                                                                                                      CType(Field(f, "ButtonOK"), Button).PerformClick()
                                                                                                      Return
                                                                                                  End If
                                                                                                  ' Row 1 takes the item, quantity 2 and rate 100,
                                                                                                  ' which makes 200, matching the amount on the party
                                                                                                  ' line. Ctrl+A on the grid then accepts the
                                                                                                  ' allocation, after which the serial number window
                                                                                                  ' is expected.
                                                                                                  Type(g, 1, 1, "Phone SN") : Type(g, 1, 2, "2") : Type(g, 1, 3, "100")
                                                                                                  g.RaiseCurrentCellKeyDown(New KeyEventArgs(Keys.Control Or Keys.A))
                                                                                              End Sub))
                                                                 End Sub, Sub() VoucherEntryTests.Enter(voucher, 2, 3, "Serial Sales"))
                                      ' Ctrl+A saves the voucher once both of its lines are
                                      ' filled.
                                      Press(voucher, Keys.Control Or Keys.A)
                                  End Sub)
        ' Each window opened once, allocation first, so the serial numbers were asked only after
        ' the item line was accepted.
        Assert.Equal(New String() {"frmInventoryAllocationNew", "frmSerialNo"}, opened.ToArray())
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Serials sold'").Rows(0)(0))
        ' Read by the voucher's ID straight from the batch tables, independent of the Saved
        ' helper.
        Dim saved As String() = db.Query("HomeCo", "SELECT s.Name FROM BatchSerialNumbers s INNER JOIN BatchAllocations b ON b.BatchAllocationsID = s.BatchAllocationsID WHERE b.VouchersID = " & id & " ORDER BY s.Name").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
        Assert.Equal(New String() {"IMEI-1", "IMEI-2"}, saved)
        VoucherJobsTests.WithMain(Sub(main)
                                      ' A second main window loads the voucher through the object
                                      ' model. The one accounting line that carries items must
                                      ' hold exactly one inventory line with one batch, and that
                                      ' batch must list both names in order.
                                      Dim line As InventoryAllocation = CType(Voucher.GetVoucher(id), GeneralVoucher).LIST_ACCOUNTINGALLOCATIONS.Cast(Of AccountingAllocation)().SelectMany(Function(a) a.List_InventoryAllocations.Cast(Of InventoryAllocation)()).Single()
                                      Assert.Equal(New String() {"IMEI-1", "IMEI-2"}, CType(Assert.Single(line.List_BatchAllocations), BatchAllocation).List_SerialNo.Cast(Of ISerialNumber)().Select(Function(n) n.Name).ToArray())
                                  End Sub)
    End Sub
    <Fact>
    Public Sub SerialNumberDetailsListTheSavedSerialNumbersAndF12PicksTheItem()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Report Buyer')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Report Sales', 230)",
                   "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Tablet SN', 1), ('Watch SN', 1)")
        ' Ledger and item IDs are keyed by name in one lookup; UNION ALL merges both tables, and
        ' ToDictionary would throw if a ledger and an item shared a name.
        Dim ids As Dictionary(Of String, Integer) = db.Query("HomeCo", "SELECT ID, Name FROM LEDGER WHERE Name LIKE 'Report %' UNION ALL SELECT ID, Name FROM tblStockItem WHERE Name IN ('Tablet SN', 'Watch SN')").Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("Name")), Function(r) CInt(r("ID")))
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim v As New SalesVoucher With {.VoucherTypeID = 5, .VoucherNumber = "SN-R", .VoucherDate = New Date(2026, 12, 12), .PartyName = "Report Buyer"}
                                      Dim sales As New AccountingAllocation With {.LedgerID = ids("Report Sales"), .Amount = 1000D}
                                      For Each item As Object() In {New Object() {"Tablet SN", 300D, "T-1", "T-2"}, New Object() {"Watch SN", 400D, "W-1"}}
                                          ' Each entry holds the item name, the rate, then its
                                          ' serial numbers, so the count of numbers is the
                                          ' quantity: 2 for the tablet and 1 for the watch.
                                          Dim count As Integer = item.Length - 2
                                          ' Amount is count × rate: 2 × 300 = 600 and 1 × 400 =
                                          ' 400, together matching the sales line's 1000.
                                          Dim line As New InventoryAllocation With {.StockItemID = ids(CStr(item(0))), .Quantity = count, .Rate = CDec(item(1)), .Amount = count * CDec(item(1))}
                                          Dim batch As New BatchAllocation With {.GodownName = "Main Location", .Quantity = count}
                                          For Each number As Object In item.Skip(2)
                                              ' One serial number per unit, added to the batch
                                              ' whose quantity equals the count.
                                              CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber(CStr(number)))
                                          Next
                                          line.List_BatchAllocations.Add(batch)
                                          sales.List_InventoryAllocations.Add(line)
                                      Next
                                      ' The party line is deemed positive and the sales line is
                                      ' not, both 1000, so the voucher balances.
                                      v.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = ids("Report Buyer"), .Amount = 1000D, .IsDeemedPositive = True})
                                      v.LIST_ACCOUNTINGALLOCATIONS.Add(sales)
                                      v.Save()

                                      ' The window is shown only now, after the voucher is saved,
                                      ' so the report opens over data that is already stored.
                                      main.Show()
                                      Dim report As Form = InventoryReportsTests.Open("SerialNumberDetails")
                                      Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                                      ' Keeps only rows containing this voucher's number, so rows
                                      ' left by other tests are ignored; as a function it rereads
                                      ' the grid after each refresh.
                                      Dim mine = Function() InventoryReportsTests.Rows(grd, 1, 2, 3, 4, 7, 11, 12).Where(Function(r) r.Contains("SN-R")).ToArray()
                                      ' Each serial number is one unit of its line: its share of the line's amount.
                                      Assert.Equal({"Tablet SN T-1 12-Dec-2026 Report Buyer SN-R 300.00 300.00", "Tablet SN T-2 12-Dec-2026 Report Buyer SN-R 300.00 300.00", "Watch SN W-1 12-Dec-2026 Report Buyer SN-R 400.00 400.00"}, mine())
                                      ' Picking one item in the options narrows the report to that
                                      ' item's serial numbers only.
                                      InventoryReportsTests.Customize(main, Sub(dlg) CType(Field(dlg, "cboStockItem"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedValue = ids("Watch SN"))
                                      Assert.Equal({"Watch SN W-1 12-Dec-2026 Report Buyer SN-R 400.00 400.00"}, mine())
                                      report.Close()

                                      ' The history from the gallery is of one serial number (the first in the books), as its title says.
                                      Dim history As Form = InventoryReportsTests.Open("SerialNumberHistory")
                                      ' The serial number is whatever follows the title's prefix,
                                      ' so the check holds whichever number the gallery started
                                      ' on.
                                      Dim serial As String = history.Text.Substring("Serial Number History: ".Length)
                                      ' The history must show one row for each saved batch entry
                                      ' bearing that name anywhere in the books.
                                      Assert.Equal(CInt(db.Query("HomeCo", "SELECT COUNT(*) FROM BatchSerialNumbers WHERE Name = '" & serial & "'").Rows(0)(0)), InventoryReportsTests.Rows(CType(Field(history, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 1).Length)
                                      ' F12 lists the item's serial numbers; the one picked is the history shown.
                                      InventoryReportsTests.Customize(main, Sub(dlg)
                                                                          ' The item is set before the serial number, since
                                                                          ' the serial number list is filled from the chosen
                                                                          ' item.
                                                                          CType(Field(dlg, "cboStockItem"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedValue = ids("Tablet SN")
                                                                          CType(Field(dlg, "cboSerialNo"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedValue = "T-2"
                                                                      End Sub)
                                      Assert.Equal("Serial Number History: T-2", history.Text)
                                      ' A single row, carrying the 300 share of the tablet line
                                      ' that T-2 belongs to.
                                      Assert.Equal({"12-Dec-2026 Report Buyer SN-R 300.00"}, InventoryReportsTests.Rows(CType(Field(history, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 1, 2, 5, 11))
                                      history.Close()
                                  End Sub)
    End Sub
    <Fact>
    Public Sub AStockJournalLineOfASerialNumberedItemTakesItsSerialNumbersWhichAreSavedAndReloaded()
        ' The new godown gives the journal line a location to take.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Router SN', 1)", "INSERT INTO tblGodown (Name) VALUES ('SN Store')")
        Dim opened As New List(Of String)
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      ' One list of two names: the journal is expected to open one
                                      ' serial number window for its two units.
                                      VoucherJobsTests.Answering(Typing(opened, {"R-1", "R-2"}), Sub()
                                                                                                      Dim journal As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Stock Journal")
                                                                                                      journal.Controls.Find("txt_ReferenceNo", True).Single().Text = "SN-MOVE"
                                                                                                      ' Row 4 of grd1 takes the item, godown, quantity 2
                                                                                                      ' (whose entry must be accepted) and 300.
                                                                                                      OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 1, "Router SN")
                                                                                                      OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 2, "SN Store")
                                                                                                      Assert.True(OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 6, "2"))
                                                                                                      OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 7, "300")
                                                                                                      CType(journal.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                                                                                      ' Checked once right after the save; the same names
                                                                                                      ' must still be stored after the voucher is reopened
                                                                                                      ' and saved.
                                                                                                      Assert.Equal(New String() {"R-1", "R-2"}, Saved("v.Reference = 'SN-MOVE'"))
                                                                                                      ReopenAndSave(main, "v.Reference = 'SN-MOVE'")
                                                                                                  End Sub)
                                  End Sub)
        ' The reopen and second save asked no serial numbers again: only one window was noted.
        Assert.Equal(New String() {"frmSerialNo"}, opened.ToArray())
        Assert.Equal(New String() {"R-1", "R-2"}, Saved("v.Reference = 'SN-MOVE'"))
    End Sub
    <Fact>
    Public Sub AManufacturingJournalAsksTheSerialNumbersOfItsComponentAndProductAndKeepsThemWhenReopened()
        ' Both the component and the product track serial numbers, so each raises its own window.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Motor SN', 1), ('Drone SN', 1)", "INSERT INTO tblGodown (Name) VALUES ('Drone Shop')")
        Dim opened As New List(Of String)
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      ' Queue order: the component's two names come first, then
                                      ' the product's one.
                                      VoucherJobsTests.Answering(Typing(opened, {"M-1", "M-2"}, {"D-1"}), Sub()
                                                                                                              Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Journal")
                                                                                                              f.Controls.Find("txt_ReferenceNo", True).Single().Text = "SN-MFG"
                                                                                                              ' The product, its godown and quantity 1 are set
                                                                                                              ' through the header controls; the component goes on
                                                                                                              ' row 1 of grd1 with quantity 2.
                                                                                                              CType(f.Controls.Find("cboProductList", True).Single(), ComboBox).Text = "Drone SN"
                                                                                                              CType(f.Controls.Find("cboGodownList", True).Single(), ComboBox).Text = "Drone Shop"
                                                                                                              f.Controls.Find("txt_Qty", True).Single().Text = "1"
                                                                                                              OtherVoucherWindowsTests.Enter(f, "grd1", 1, 11, "Motor SN")
                                                                                                              Assert.True(OtherVoucherWindowsTests.Enter(f, "grd1", 1, 12, "2"))
                                                                                                              OtherVoucherWindowsTests.Enter(f, "grd1", 1, 13, "400")
                                                                                                              CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                                                                                              ' Sorted by name, so the product's D-1 lists ahead
                                                                                                              ' of the component's numbers.
                                                                                                              Assert.Equal(New String() {"D-1", "M-1", "M-2"}, Saved("v.Reference = 'SN-MFG'"))
                                                                                                              ReopenAndSave(main, "v.Reference = 'SN-MFG'")
                                                                                                          End Sub)
                                  End Sub)
        ' Exactly two serial number windows, one for the component and one for the product;
        ' reopening asked for none.
        Assert.Equal(New String() {"frmSerialNo", "frmSerialNo"}, opened.ToArray())
        Assert.Equal(New String() {"D-1", "M-1", "M-2"}, Saved("v.Reference = 'SN-MFG'"))
    End Sub

    <Fact>
    Public Sub APhysicalStockLineOfASerialNumberedItemTakesItsSerialNumbersWhichAreSavedAndReloaded()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Scanner SN', 1)", "INSERT INTO tblGodown (Name) VALUES ('Count Room')")
        Dim opened As New List(Of String)
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      VoucherJobsTests.Answering(Typing(opened, {"S-1", "S-2"}), Sub()
                                                                                                      Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Physical Stock")
                                                                                                      f.Controls.Find("txt_Narration", True).Single().Text = "SN count"
                                                                                                      ' Grid row 1 takes the item, the location, quantity
                                                                                                      ' 2 (whose entry must be accepted) and 900 in column
                                                                                                      ' 8.
                                                                                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 2, "Scanner SN")
                                                                                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 3, "Count Room")
                                                                                                      Assert.True(OtherVoucherWindowsTests.Enter(f, "grd", 1, 7, "2"))
                                                                                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 8, "900")
                                                                                                      CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                                                                                      ' Also filtered on the godown, so only batch lines
                                                                                                      ' of the counted location are read.
                                                                                                      Assert.Equal(New String() {"S-1", "S-2"}, Saved("v.Narration = 'SN count' AND b.GodownName = 'Count Room'"))
                                                                                                      ReopenAndSave(main, "v.Narration = 'SN count'")
                                                                                                  End Sub)
                                  End Sub)
        Assert.Equal(New String() {"frmSerialNo"}, opened.ToArray())
        Assert.Equal(New String() {"S-1", "S-2"}, Saved("v.Narration = 'SN count' AND b.GodownName = 'Count Room'"))
    End Sub

    <Fact>
    Public Sub APOSBillLineOfASerialNumberedItemTakesItsSerialNumbersWhichAreSavedAndReloaded()
        ' The sales ledger sits under group 230 and the till under 210, and the tender is linked
        ' to the till ledger by name.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Camera SN', 1)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('SN Counter', 230)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('SN Till', 210)", "INSERT INTO tblTender (Name, LedgerID) SELECT 'SN tender', ID FROM LEDGER WHERE Name = 'SN Till'")
        Dim opened As New List(Of String)
        ' Built once so its queue is shared by every tick; it receives only serial number windows.
        Dim serials As Action(Of Form) = Typing(opened, {"C-1"})
        ' The payment options list the tenders 1 to 3 only (SALESTYPE); the first of them with a ledger is paid with.
        Dim tender As String = CStr(db.Query("HomeCo", "SELECT TOP 1 t.Name FROM tblTender t INNER JOIN LEDGER l ON l.ID = t.LedgerID WHERE t.ID IN (1, 2, 3) ORDER BY t.ID").Rows(0)(0))
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      VoucherJobsTests.Answering(Sub(d)
                                                                     ' Serial number windows go to Typing; any other
                                                                     ' modal window is handled as the payment window.
                                                                     If d.GetType().Name = "frmSerialNo" Then serials(d) : Return
                                                                     Dim tenders As GridExtensions.DataEntryGrid = CType(Field(d, "grd"), GridExtensions.DataEntryGrid)
                                                                     ' Finds the one row whose first column names the
                                                                     ' tender and types 500 in column 3, the whole bill
                                                                     ' of 1 × 500.
                                                                     Type(tenders, Enumerable.Range(1, tenders.RowCount).Single(Function(r) tenders(r, 1).Text = tender), 3, "500")
                                                                     ' Accepting with the full amount tendered closes the
                                                                     ' payment window.
                                                                     CType(Field(d, "btnAccept"), Button).PerformClick()
                                                                 End Sub, Sub()
                                                                              Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "POS Invoice")
                                                                              f.Controls.Find("txtInvoiceNo", True).Single().Text = "SN-POS"
                                                                              OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 3, "Camera SN")
                                                                              Assert.True(OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 4, "1"))
                                                                              OtherVoucherWindowsTests.Enter(f, "POSCash", 1, 6, "500")
                                                                              ' The tender button opens the payment window
                                                                              ' answered above; the save follows only after it is
                                                                              ' accepted.
                                                                              CType(Field(f, "ButtonTender"), Button).PerformClick()
                                                                              CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                                                              Assert.Equal(New String() {"C-1"}, Saved("v.VoucherNumber = 'SN-POS'"))
                                                                              ReopenAndSave(main, "v.VoucherNumber = 'SN-POS'")
                                                                          End Sub)
                                  End Sub)
        ' One serial number window for the single camera unit; the reopen and second save asked
        ' for none.
        Assert.Equal(New String() {"frmSerialNo"}, opened.ToArray())
        Assert.Equal(New String() {"C-1"}, Saved("v.VoucherNumber = 'SN-POS'"))
    End Sub
End Class
