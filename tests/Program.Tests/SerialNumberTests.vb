Imports System.Data
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports DRADEREL

''' <summary>
''' Serial numbers: an item kept by serial number (013's item screen) entered on a voucher's item line opens the serial
''' number window (012 frmSerialNo); the numbers are saved under the line's batch (BatchSerialNumbers) and the
''' serial number details report (R36) lists them.
''' </summary>
<Collection("Company")>
Public Class SerialNumberTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    Private Shared Sub Type(ByVal g As GridExtensions.DataEntryGrid, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        g.CurrentCell.MoveTo(row, col)
        g.CurrentCell.StartEdit()
        g.Controls.OfType(Of TextBox)().Single().Text = text
        Assert.True(g.CurrentCell.ConfirmChanges(), text)
    End Sub

    <Fact>
    Public Sub ASerialNumberedItemsLineTakesItsSerialNumbersWhichAreSavedAndReloadedWithTheVoucher()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Serial Buyer')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Serial Sales', 230)",
                   "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Phone SN', 1)")
        Dim opened As New List(Of String)
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Sales")
                                      voucher.Controls.Find("txt_Narration", True).Single().Text = "Serials sold"
                                      VoucherEntryTests.Enter(voucher, 1, 3, "Serial Buyer")
                                      VoucherEntryTests.Enter(voucher, 1, 8, "200")
                                      VoucherJobsTests.Answering(Sub(f)
                                                                     opened.Add(f.GetType().Name)
                                                                     f.BeginInvoke(New Action(Sub()
                                                                                                  Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                                                  If opened.Count = 2 Then
                                                                                                      Type(g, 1, 2, "IMEI-1") : Type(g, 2, 2, "IMEI-2")
                                                                                                      CType(Field(f, "ButtonOK"), Button).PerformClick()
                                                                                                      Return
                                                                                                  End If
                                                                                                  Type(g, 1, 1, "Phone SN") : Type(g, 1, 2, "2") : Type(g, 1, 3, "100")
                                                                                                  g.RaiseCurrentCellKeyDown(New KeyEventArgs(Keys.Control Or Keys.A))
                                                                                              End Sub))
                                                                 End Sub, Sub() VoucherEntryTests.Enter(voucher, 2, 3, "Serial Sales"))
                                      Press(voucher, Keys.Control Or Keys.A)
                                  End Sub)
        Assert.Equal(New String() {"frmInventoryAllocationNew", "frmSerialNo"}, opened.ToArray())
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Serials sold'").Rows(0)(0))
        Dim saved As String() = db.Query("HomeCo", "SELECT s.Name FROM BatchSerialNumbers s INNER JOIN BatchAllocations b ON b.BatchAllocationsID = s.BatchAllocationsID WHERE b.VouchersID = " & id & " ORDER BY s.Name").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
        Assert.Equal(New String() {"IMEI-1", "IMEI-2"}, saved)
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim line As InventoryAllocation = CType(Voucher.GetVoucher(id), GeneralVoucher).LIST_ACCOUNTINGALLOCATIONS.Cast(Of AccountingAllocation)().SelectMany(Function(a) a.List_InventoryAllocations.Cast(Of InventoryAllocation)()).Single()
                                      Assert.Equal(New String() {"IMEI-1", "IMEI-2"}, CType(Assert.Single(line.List_BatchAllocations), BatchAllocation).List_SerialNo.Cast(Of ISerialNumber)().Select(Function(n) n.Name).ToArray())
                                  End Sub)
    End Sub
    <Fact>
    Public Sub R36SerialNumberDetailsListTheSavedSerialNumbersAndF12PicksTheItem()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Report Buyer')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Report Sales', 230)",
                   "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Tablet SN', 1), ('Watch SN', 1)")
        Dim ids As Dictionary(Of String, Integer) = db.Query("HomeCo", "SELECT ID, Name FROM LEDGER WHERE Name LIKE 'Report %' UNION ALL SELECT ID, Name FROM tblStockItem WHERE Name IN ('Tablet SN', 'Watch SN')").Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("Name")), Function(r) CInt(r("ID")))
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim v As New SalesVoucher With {.VoucherTypeID = 5, .VoucherNumber = "SN-R", .VoucherDate = New Date(2026, 12, 12), .PartyName = "Report Buyer"}
                                      Dim sales As New AccountingAllocation With {.LedgerID = ids("Report Sales"), .Amount = 700D}
                                      For Each item As Object() In {New Object() {"Tablet SN", 300D, "T-1"}, New Object() {"Watch SN", 400D, "W-1"}}
                                          Dim line As New InventoryAllocation With {.StockItemID = ids(CStr(item(0))), .Quantity = 1D, .Rate = CDec(item(1)), .Amount = CDec(item(1))}
                                          Dim batch As New BatchAllocation With {.GodownName = "Main Location", .Quantity = 1D}
                                          CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber(CStr(item(2))))
                                          line.List_BatchAllocations.Add(batch)
                                          sales.List_InventoryAllocations.Add(line)
                                      Next
                                      v.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = ids("Report Buyer"), .Amount = 700D, .IsDeemedPositive = True})
                                      v.LIST_ACCOUNTINGALLOCATIONS.Add(sales)
                                      v.Save()

                                      main.Show()
                                      Dim report As Form = ReportsR24Tests.Open("SerialNumberDetails")
                                      Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                                      Dim mine = Function() ReportsR24Tests.Rows(grd, 1, 2, 3, 4, 7, 11, 12).Where(Function(r) r.Contains("SN-R")).ToArray()
                                      Assert.Equal({"Tablet SN T-1 12-Dec-2026 Report Buyer SN-R 300.00 300.00", "Watch SN W-1 12-Dec-2026 Report Buyer SN-R 400.00 400.00"}, mine())
                                      ReportsR24Tests.Customize(main, Sub(dlg) CType(Field(dlg, "cboStockItem"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedValue = ids("Watch SN"))
                                      Assert.Equal({"Watch SN W-1 12-Dec-2026 Report Buyer SN-R 400.00 400.00"}, mine())
                                      report.Close()
                                  End Sub)
    End Sub
    <Fact>
    Public Sub AStockJournalLineOfASerialNumberedItemTakesItsSerialNumbersWhichAreSavedAndReloaded()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, TrackSerialNumbers) VALUES ('Router SN', 1)", "INSERT INTO tblGodown (Name) VALUES ('SN Store')")
        Dim opened As New List(Of String)
        Dim serials As String = "SELECT s.Name FROM BatchSerialNumbers s INNER JOIN BatchAllocations b ON b.BatchAllocationsID = s.BatchAllocationsID INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID WHERE v.Reference = 'SN-MOVE' ORDER BY s.Name"
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      VoucherJobsTests.Answering(Sub(f)
                                                                     opened.Add(f.GetType().Name)
                                                                     If f.GetType().Name <> "frmSerialNo" Then f.Close() : Return
                                                                     f.BeginInvoke(New Action(Sub()
                                                                                                  Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                                                  Type(g, 1, 2, "R-1") : Type(g, 2, 2, "R-2")
                                                                                                  CType(Field(f, "ButtonOK"), Button).PerformClick()
                                                                                              End Sub))
                                                                 End Sub, Sub()
                                                                              Dim journal As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Stock Journal")
                                                                              journal.Controls.Find("txt_ReferenceNo", True).Single().Text = "SN-MOVE"
                                                                              OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 1, "Router SN")
                                                                              OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 2, "SN Store")
                                                                              Assert.True(OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 6, "2"))
                                                                              OtherVoucherWindowsTests.Enter(journal, "grd1", 4, 7, "300")
                                                                              CType(journal.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                                                              Assert.Equal(New String() {"R-1", "R-2"}, db.Query("HomeCo", serials).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
                                                                              ' Reopened and saved again, the line keeps its numbers.
                                                                              Using reopened As New BELMEVEL.Transaction.frmStockJournal(CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'SN-MOVE'").Rows(0)(0)))
                                                                                  reopened.MdiParent = main
                                                                                  reopened.Show()
                                                                                  CType(reopened.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                                                              End Using
                                                                          End Sub)
                                  End Sub)
        Assert.Equal(New String() {"frmSerialNo"}, opened.ToArray())
        Assert.Equal(New String() {"R-1", "R-2"}, db.Query("HomeCo", serials).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub
End Class
