' Tests the manufacturing order window as opened from the vouchers gallery. The first test checks
' that ten order fields are visible. The second creates an order, reopens it by ID, alters it
' after Prev, checks that New resets the window, and opens it once more by drill-down from the
' voucher list. Stock items are inserted directly, and the session's item cache is cleared so the
' window reads them.
Imports BELMEVEL.UI

''' <summary>The manufacturing order window (012 frmManufacturingProcessOrder), opened from the vouchers gallery (Alt+T).</summary>
<Collection("Company")>
Public Class ManufacturingOrderTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheManufacturingOrderOpensFromTheGalleryWithTheOrdersFields()
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Using f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Order")
                                          ' A name counts only when some control with it is
                                          ' visible, so the assert on 10 requires every listed
                                          ' field to be on show.
                                          Dim shown As String() = {"txtVoucherNo", "DTP_VoucherDate", "txtOrderNumber", "cboStockItemName", "txtQuantity", "cboRoutingName", "cboMOStatus", "txtBatchName", "txtExpiryDays", "txt_Narration"}.Where(Function(n) f.Controls.Find(n, True).Any(Function(c) c.Visible)).ToArray()
                                          Assert.Equal(10, shown.Length)
                                      End Using
                                  End Sub)
    End Sub

    ''' <summary>
    ''' Order 7 (order number MO-7) for 25 Oak Chairs (an item of the stock group Finished Product, the only items offered), batch B-7,
    ''' expiring in 30 days, moved from Not Started to Work In Progress: saved from the window, it reopens with the same fields.
    ''' </summary>
    <Fact>
    Public Sub AnOrderEnteredInTheWindowIsSavedAndReopens()
        ' Oak Chair gets the highest StockGroupID named Finished Product as its group. Oak Plank
        ' gets none, and the item list must offer only Oak Chair.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, Description, Parentgroupid) SELECT 'Oak Chair', 'Chair in oak', MAX(StockGroupID) FROM StockGroup WHERE Name = 'Finished Product'")
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Oak Plank')")
        ' The window's item list is kept for the session once read (another test may have opened the window).
        BELMEVEL.Cache.CacheManager.RemoveCachedTables("NEWSTOCKITEMMASTER")
        ' Reads the seven fields compared after saving; Single throws if a name matches more than
        ' one control.
        Dim values As Func(Of Form, String()) = Function(f) {"txtVoucherNo", "txtOrderNumber", "cboStockItemName", "txtQuantity", "cboMOStatus", "txtBatchName", "txtExpiryDays"}.Select(Function(n) f.Controls.Find(n, True).Single().Text).ToArray()
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim id As Integer
                                      Using f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Order")
                                          Dim items As ComboBox = CType(f.Controls.Find("cboStockItemName", True).Single(), ComboBox)
                                          Assert.Equal({"Oak Chair"}, items.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                                          items.SelectedIndex = 0
                                          Dim status As ComboBox = CType(f.Controls.Find("cboMOStatus", True).Single(), ComboBox)
                                          Assert.Equal("Not Started", status.Text)
                                          ' Index 1 is the status the reopened window must show as
                                          ' Work In Progress.
                                          status.SelectedIndex = 1
                                          f.Controls.Find("txtVoucherNo", True).Single().Text = "7"
                                          f.Controls.Find("txtOrderNumber", True).Single().Text = "MO-7"
                                          f.Controls.Find("txtQuantity", True).Single().Text = "25"
                                          f.Controls.Find("txtBatchName", True).Single().Text = "B-7"
                                          f.Controls.Find("txtExpiryDays", True).Single().Text = "30"
                                          ' Raises the Validating events of the child controls so
                                          ' any handlers acting on typed text run before btnSave
                                          ' is clicked.
                                          CType(f, ContainerControl).ValidateChildren()
                                          CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                          ' The highest VoucherID is taken as the order just
                                          ' saved.
                                          id = CInt(db.Query("HomeCo", "SELECT MAX(VoucherID) FROM NEWSTOCKITEMORDER").Rows(0)(0))
                                      End Using
                                      ' Constructing the window with the ID opens it on that
                                      ' order, and its title must read Alteration.
                                      Using reopened As New BELMEVEL.Transaction.frmManufacturingProcessOrder(id)
                                          reopened.MdiParent = main
                                          reopened.Show()
                                          ' The quantity typed as 25 comes back with four
                                          ' decimals.
                                          Assert.Equal({"7", "MO-7", "Oak Chair", "25.0000", "Work In Progress", "B-7", "30"}, values(reopened))
                                          Assert.Equal("Manufacturing Order (Alteration)", reopened.Text)
                                      End Using
                                      ' Brought back by Prev, moved on to Completed in batch B-8 and saved: its own voucher and order rows change.
                                      Dim vouchers As Object = db.Query("HomeCo", "SELECT COUNT(*) FROM Vouchers").Rows(0)(0)
                                      Using f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Order")
                                          ' Taken before Prev, this is the blank order the window
                                          ' shows when first opened, and it is compared after New.
                                          Dim blank As String() = values(f)
                                          CType(f.Controls.Find("btnPrev", True).Single(), Button).PerformClick()
                                          ' Index 2 is the Completed status, which the query below
                                          ' expects stored as 3.
                                          CType(f.Controls.Find("cboMOStatus", True).Single(), ComboBox).SelectedIndex = 2
                                          f.Controls.Find("txtBatchName", True).Single().Text = "B-8"
                                          CType(f, ContainerControl).ValidateChildren()
                                          CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                          Assert.Equal(vouchers, db.Query("HomeCo", "SELECT COUNT(*) FROM Vouchers").Rows(0)(0))
                                          ' The joined row must keep voucher number 7 and order
                                          ' MO-7, and carry the new batch B-8 and status 3.
                                          Assert.Equal({"7", "MO-7", "B-8", "3"}, db.Query("HomeCo", "SELECT v.VoucherNumber, o.OrderNumber, o.BatchName, o.Status FROM NEWSTOCKITEMORDER o INNER JOIN Vouchers v ON v.VouchersID = o.VoucherID WHERE o.VoucherID = " & id).Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
                                          ' New shows a blank order with the next number, as the window first opened.
                                          CType(f.Controls.Find("btnNew", True).Single(), Button).PerformClick()
                                          Assert.Equal(blank, values(f))
                                          Assert.Equal("Manufacturing Order (Creation)", f.Text)
                                      End Using
                                      ' Drilled down from the voucher list, it opens in the order window on itself.
                                      OtherVoucherWindowsTests.DrillDown(main, id)
                                      ' Last picks the newest order window among the MDI children,
                                      ' which is the one the drill-down opened.
                                      Using drilled As Form = main.MdiChildren.Last(Function(w) TypeOf w Is BELMEVEL.Transaction.frmManufacturingProcessOrder)
                                          Assert.Equal({"7", "MO-7", "Oak Chair", "25.0000", "Completed", "B-8", "30"}, values(drilled))
                                      End Using
                                  End Sub)
    End Sub
End Class
