' Opens the voucher windows other than the accounting one from the vouchers gallery, fills their
' grids as a user would and saves. It then checks the rows written to Vouchers and its allocation
' tables, and reopens the saved voucher by id to see the same lines come back. Every test runs
' inside WithMain, where each modal dialog is recorded in Dialogs and then closed or handed once
' to DialogAnswer. A test sets DialogAnswer just before the action that opens its dialog.
' OpenFromGallery and Enter are shared, and the renumbering tests call them too; the accounting
' voucher window is driven through VoucherEntryTests.
Imports System.Data
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The voucher windows other than the accounting voucher window (012), opened from the vouchers gallery (Alt+T).</summary>
<Collection("Company")>
Public Class OtherVoucherWindowsTests
    Private ReadOnly db As CompanyDatabaseFixture

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Dialogs and DialogAnswer start empty every
    ''' time while db is the one shared collection fixture.
    ''' </summary>
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>The texts of the modal dialogs that opened during the test (each closed at once).</summary>
    Private ReadOnly Dialogs As New List(Of String)
    ''' <summary>What to do with the next modal dialog instead of closing it.</summary>
    Private DialogAnswer As Action(Of Form)

    ''' <summary>Runs test with the company open in the main window; a modal dialog is noted in Dialogs and closed.</summary>
    Private Sub WithMain(ByVal test As Action(Of MDIMain))
        Answering(Sub(d)
                      ' The record joins the texts of the dialog's direct child controls, followed
                      ' by its caption.
                      Dialogs.Add(String.Join(" ", d.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & " " & d.Text)
                      ' DialogAnswer is taken and cleared before it runs, so it answers one dialog
                      ' only. Any later dialog, including one opened by the answer itself, is
                      ' closed unless the test sets DialogAnswer again.
                      Dim answer As Action(Of Form) = DialogAnswer
                      DialogAnswer = Nothing
                      If answer IsNot Nothing Then answer(d) Else d.Close()
                  End Sub, Sub() ScreenDriving.WithMain(test))
    End Sub

    ''' <summary>Double-clicks the gallery's entry (Alt+T) and gives the window it opened.</summary>
    Friend Shared Function OpenFromGallery(ByVal main As MDIMain, ByVal entry As String) As Form
        ' The children are captured before opening, so the new window can be told apart from ones
        ' already open.
        Dim before As Form() = main.MdiChildren
        OpenGalleryEntry(Of TransactionForm)(main, Keys.Alt Or Keys.T, entry)
        ' The gallery window is itself a TransactionForm and can be among the new children, so it
        ' is filtered out. Single then requires exactly one other new window and throws if the
        ' entry opened none or several.
        Return main.MdiChildren.Except(before).Single(Function(f) TypeOf f IsNot TransactionForm)
    End Function

    ''' <summary>Opens the voucher list from the gallery and drills down (double-click) into the voucher with this id.</summary>
    Friend Shared Sub DrillDown(ByVal main As MDIMain, ByVal id As Integer)
        Dim vouchers As Form = OpenFromGallery(main, "frmEditVouchers")
        ' The list grid is a DataGridView bound to a DataTable. The matching row's index in that
        ' table is used as the focused row handle of the GridView1 view.
        Dim rows As DataTable = CType(CType(vouchers.Controls.Find("grd", True).Single(), DataGridView).DataSource, DataTable)
        ' Single throws unless exactly one row carries this VouchersID.
        CType(Field(vouchers, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rows.Rows.IndexOf(rows.Select("VouchersID = " & id).Single())
        ' OnDoubleClick is protected, so it is invoked by reflection to raise the grid's
        ' DoubleClick handling without a real mouse.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vouchers.Controls.Find("grd", True).Single(), New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Types text into the grid's cell as a user does (edit, type, Enter); False when the grid refused it.</summary>
    Friend Shared Function Enter(ByVal f As Form, ByVal grid As String, ByVal row As Integer, ByVal col As Integer, ByVal text As String) As Boolean
        Dim grd As GridExtensions.DataEntryGrid = CType(f.Controls.Find(grid, True).Single(), GridExtensions.DataEntryGrid)
        ' Moving, starting the edit, setting the editor's text and confirming follows the same
        ' path as typing, so the grid's own validation of the value runs.
        grd.CurrentCell.MoveTo(row, col)
        grd.CurrentCell.StartEdit()
        ' While editing, the editor is expected to be the grid's only child TextBox, and Single
        ' throws if editing did not start.
        grd.Controls.OfType(Of TextBox)().Single().Text = text
        ' Tests rely on a False result to show that an unknown name was refused.
        Return grd.CurrentCell.ConfirmChanges()
    End Function

    ''' <summary>The texts of the grid's rows from firstRow in columns cols, joined by "|", the empty rows left out.</summary>
    Friend Shared Function Rows(ByVal f As Form, ByVal grid As String, ByVal firstRow As Integer, ByVal ParamArray cols() As Integer) As String()
        Dim grd As GridExtensions.DataEntryGrid = CType(f.Controls.Find(grid, True).Single(), GridExtensions.DataEntryGrid)
        ' The range runs from firstRow through RowCount inclusive; with RowCount 5 and firstRow 4
        ' it yields rows 4 and 5. A row whose chosen cells are all empty trims to nothing and is
        ' dropped. A row with only some cells filled, like an amount-only row, stays as |||500.00.
        Return Enumerable.Range(firstRow, grd.RowCount - firstRow + 1).Select(Function(r) String.Join("|", cols.Select(Function(c) grd(r, c).Text))).Where(Function(t) t.Trim("|"c) <> String.Empty).ToArray()
    End Function

    Private Shared Sub Click(ByVal f As Form, ByVal button As String)
        CType(f.Controls.Find(button, True).Single(), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub AStockJournalMovingAnItemBetweenGodownsIsSavedWithBothLinesAndReopens()
        ' Stock item and godowns are seeded directly, so the grid's name lookups can find them.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Steel Rod')", "INSERT INTO tblGodown (Name) VALUES ('Main Store')", "INSERT INTO tblGodown (Name) VALUES ('Site Store')")
        WithMain(Sub(main)
                     Dim f As Form = OpenFromGallery(main, "Stock Journal")
                     ' The date is typed as text into the picker. The assertion below expects it
                     ' saved with the day first.
                     f.Controls.Find("DTP_VoucherDate", True).Single().Text = "10/06/2027"
                     f.Controls.Find("txt_ReferenceNo", True).Single().Text = "MOVE-1"
                     ' Copper Rod is not in tblStockItem, so the cell refuses it and the same cell
                     ' then takes the seeded name.
                     Assert.False(Enter(f, "grd1", 4, 1, "Copper Rod"))
                     Assert.True(Enter(f, "grd1", 4, 1, "Steel Rod"))
                     Enter(f, "grd1", 4, 2, "Main Store")
                     Enter(f, "grd1", 4, 6, "10")
                     Enter(f, "grd1", 4, 7, "500")
                     ' grd1 holds the line taken out of Main Store and grd2 the line put into Site
                     ' Store, with the same quantity and value.
                     Enter(f, "grd2", 4, 1, "Steel Rod")
                     Enter(f, "grd2", 4, 2, "Site Store")
                     Enter(f, "grd2", 4, 6, "10")
                     Enter(f, "grd2", 4, 7, "500")
                     Click(f, "btnSave")

                     ' Each allocation joins its batch row by voucher and InventoryID. Ordering by
                     ' a.ID puts the grd1 line first in the expected array.
                     Dim lines As String() = db.Query("HomeCo", "SELECT v.EntityType, v.VoucherTypesID, v.Reference, s.Name, b.GodownName, a.Quantity, a.Amount, a.IsDeemedPositive FROM Vouchers v INNER JOIN InventoryAllocation a ON a.VouchersID = v.VouchersID INNER JOIN tblStockItem s ON s.ID = a.StockItemsID INNER JOIN BatchAllocations b ON b.VouchersID = v.VouchersID AND b.InventoryID = a.ID WHERE v.Reference = 'MOVE-1' ORDER BY a.ID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2} {3} {4} {5:0} {6:0} {7}", r(0), r(1), r(2), r(3), r(4), CDec(r(5)), CDec(r(6)), CBool(r(7)))).ToArray()
                     ' IsDeemedPositive is False for the Main Store line and True for the Site
                     ' Store line. 23 is the type id the test expects for a stock journal.
                     Assert.Equal(New String() {"StockJournal 23 MOVE-1 Steel Rod Main Store 10 500 False", "StockJournal 23 MOVE-1 Steel Rod Site Store 10 500 True"}, lines)

                     Assert.Equal(New Date(2027, 6, 10), CDate(db.Query("HomeCo", "SELECT VoucherDate FROM Vouchers WHERE Reference = 'MOVE-1'").Rows(0)(0)))
                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'MOVE-1'").Rows(0)(0))
                     ' The constructor taking the id loads the saved voucher. Using disposes the
                     ' reopened window at the end.
                     Using reopened As New BELMEVEL.Transaction.frmStockJournal(id)
                         reopened.Show()
                         ' Rows are read from row 4 in columns 1, 2, 6 and 7. The second row
                         ' carries only an amount, so it shows as three empty cells then 500.00.
                         Assert.Equal(New String() {"Steel Rod|Main Store|10|500.00", "|||500.00"}, Rows(reopened, "grd1", 4, 1, 2, 6, 7))
                         Assert.Equal(New String() {"Steel Rod|Site Store|10|500.00", "|||500.00"}, Rows(reopened, "grd2", 4, 1, 2, 6, 7))
                         Assert.Equal("MOVE-1", reopened.Controls.Find("txt_ReferenceNo", True).Single().Text)
                     End Using
                 End Sub)
    End Sub

    ''' <summary>The lines of the voucher with that reference or number: ledger, amount, Dr (True) / Cr.</summary>
    Private Function AccountingLines(ByVal where As String) As String()
        ' where is spliced straight into the SQL. Rows come in allocation-id order, each with its
        ' amount at two decimals and DeemedPositive as True or False.
        Return db.Query("HomeCo", "SELECT v.EntityType, l.Name, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE " & where & " ORDER BY a.AccountingAllocationsID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2:0.00} {3}", r(0), r(1), CDec(r(2)), CBool(r(3)))).ToArray()
    End Function

    <Fact>
    Public Sub APOSBillWithTwoItemsPaidByATenderIsSavedWithItsItemsAndTheChangeGivenBackAndReopens()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Pen')", "INSERT INTO tblStockItem (Name) VALUES ('Notebook')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Counter Sales', 230)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Till', 210)", "INSERT INTO tblTender (Name, LedgerID) SELECT 'Cash tender', ID FROM LEDGER WHERE Name = 'Till'")
        WithMain(Sub(main)
                     Dim f As Form = OpenFromGallery(main, "POS Invoice")
                     f.Controls.Find("dtp_VoucherDate", True).Single().Text = "10/06/2027"
                     f.Controls.Find("txtInvoiceNo", True).Single().Text = "POS-77"
                     ' POSCash takes the item in column 3, the quantity in column 4 and the rate
                     ' in column 6. 2 × 10 + 1 × 50 = 70 is what lblTotal must show.
                     Enter(f, "POSCash", 1, 3, "Pen")
                     Enter(f, "POSCash", 1, 4, "2")
                     Enter(f, "POSCash", 1, 6, "10")
                     Enter(f, "POSCash", 2, 3, "Notebook")
                     Enter(f, "POSCash", 2, 4, "1")
                     Enter(f, "POSCash", 2, 6, "50")
                     Assert.Equal("70.00", CType(Field(f, "lblTotal"), Label).Text)
                     Dim due As String = Nothing
                     ' It is set before the tender button is pressed, so the tender dialog that
                     ' opens gets this answer instead of being closed.
                     DialogAnswer = Sub(d)
                                        Dim tenders As GridExtensions.DataEntryGrid = CType(d.Controls.Find("grd", True).Single(), GridExtensions.DataEntryGrid)
                                        ' The tender's row is found by its name in column 1.
                                        ' Single fails if the tender is missing or listed twice.
                                        Dim row As Integer = Enumerable.Range(1, tenders.RowCount).Single(Function(r) tenders(r, 1).Text = "Cash tender")
                                        ' Columns 1 and 2 are captured before paying; the test
                                        ' expects Cash tender and the 70.00 due.
                                        due = tenders(row, 1).Text & " " & tenders(row, 2).Text
                                        ' Tendering 100 against 70 due leaves -30.00 in
                                        ' lblBalance, the change given back.
                                        Enter(d, "grd", row, 3, "100")
                                        CType(d.Controls.Find("btnAccept", True).Single(), Button).PerformClick()
                                    End Sub
                     CType(Field(f, "ButtonTender"), Button).PerformClick()
                     Assert.Equal("Cash tender 70.00", due)
                     Assert.Equal("-30.00", CType(Field(f, "lblBalance"), Label).Text)
                     Click(f, "btnSave")

                     ' Counter Sales is credited (False) and Till, the tender's ledger, is debited
                     ' (True). Both carry the bill total of 70, not the 100 tendered.
                     Assert.Equal(New String() {"POSInvoice Counter Sales 70.00 False", "POSInvoice Till 70.00 True"}, AccountingLines("v.VoucherNumber = 'POS-77'"))
                     Dim items As String() = db.Query("HomeCo", "SELECT s.Name, a.Quantity, a.Rate, a.Amount FROM Vouchers v INNER JOIN InventoryAllocation a ON a.VouchersID = v.VouchersID INNER JOIN tblStockItem s ON s.ID = a.StockItemsID WHERE v.VoucherNumber = 'POS-77' ORDER BY a.ID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0} {2:0.00} {3:0.00}", r(0), CDec(r(1)), CDec(r(2)), CDec(r(3)))).ToArray()
                     Assert.Equal(New String() {"Pen 2 10.00 20.00", "Notebook 1 50.00 50.00"}, items)

                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'POS-77'").Rows(0)(0))
                     ' LoadVoucher(Integer) is non-public, so it is called by reflection to reload
                     ' the saved bill into the window that is still open.
                     f.GetType().GetMethod("LoadVoucher", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {GetType(Integer)}, Nothing).Invoke(f, New Object() {id})
                     Dim grd As GridExtensions.DataEntryGrid = CType(f.Controls.Find("POSCash", True).Single(), GridExtensions.DataEntryGrid)
                     ' Reloaded lines are read from columns 3, 5, 6 and 9, so the quantity comes
                     ' back in column 5 though it was typed into column 4.
                     Assert.Equal(New String() {"Pen 2 10.00 20.00", "Notebook 1 50.00 50.00"}, Enumerable.Range(1, 2).Select(Function(r) String.Join(" ", grd(r, 3).Text, grd(r, 5).Text, grd(r, 6).Text, grd(r, 9).Text)).ToArray())
                     Assert.Equal("70.00", CType(Field(f, "lblTendered"), Label).Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub APhysicalStockEntryIsSavedWithItsCountedLinesAndReopens()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Cement Bag')", "INSERT INTO tblGodown (Name) VALUES ('Yard')")
        WithMain(Sub(main)
                     Dim f As Form = OpenFromGallery(main, "Physical Stock")
                     f.Controls.Find("DTP_VoucherDate", True).Single().Text = "10/06/2027"
                     f.Controls.Find("txt_Narration", True).Single().Text = "Year-end count"
                     ' Sand Bag is not in tblStockItem, so the cell refuses it and the next line
                     ' enters the seeded item in the same cell.
                     Assert.False(Enter(f, "grd", 1, 2, "Sand Bag"))
                     Enter(f, "grd", 1, 2, "Cement Bag")
                     Enter(f, "grd", 1, 3, "Yard")
                     Enter(f, "grd", 1, 4, "B-12")
                     Enter(f, "grd", 1, 7, "48")
                     ' Column 7 takes the counted quantity and column 8 its value. Together with
                     ' the batch in column 4, they are saved as one line with IsDeemedPositive
                     ' True.
                     Enter(f, "grd", 1, 8, "14400")
                     Click(f, "btnSave")

                     Dim lines As String() = db.Query("HomeCo", "SELECT v.EntityType, v.VoucherTypesID, s.Name, b.GodownName, b.BatchName, a.Quantity, a.Amount, a.IsDeemedPositive FROM Vouchers v INNER JOIN InventoryAllocation a ON a.VouchersID = v.VouchersID INNER JOIN tblStockItem s ON s.ID = a.StockItemsID INNER JOIN BatchAllocations b ON b.VouchersID = v.VouchersID AND b.InventoryID = a.ID WHERE v.Narration = 'Year-end count'").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2} {3} {4} {5:0} {6:0} {7}", r(0), r(1), r(2), r(3), r(4), CDec(r(5)), CDec(r(6)), CBool(r(7)))).ToArray()
                     Assert.Equal(New String() {"PhysicalStock 13 Cement Bag Yard B-12 48 14400 True"}, lines)

                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Year-end count'").Rows(0)(0))
                     Using reopened As New BELMEVEL.Transaction.frmPhysicalStock(id)
                         reopened.Show()
                         Assert.Equal(New String() {"Cement Bag|Yard|B-12|48|14400.00"}, Rows(reopened, "grd", 1, 2, 3, 4, 7, 8))
                         Assert.Equal("Year-end count", reopened.Controls.Find("txt_Narration", True).Single().Text)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub AManufacturingJournalConsumingTwoItemsIntoOneIsSavedAtTheirCostAndReopens()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Table Top')", "INSERT INTO tblStockItem (Name) VALUES ('Table Leg')", "INSERT INTO tblStockItem (Name) VALUES ('Dining Table')", "INSERT INTO tblGodown (Name) VALUES ('Workshop')")
        WithMain(Sub(main)
                     Dim f As Form = OpenFromGallery(main, "Manufacturing Journal")
                     f.Controls.Find("DTP_VoucherDate", True).Single().Text = "10/06/2027"
                     f.Controls.Find("txt_ReferenceNo", True).Single().Text = "MFG-5"
                     ' The product, godown and quantity above the grid describe the one item
                     ' produced. grd1 columns 11 to 13 take each consumed item's name, quantity
                     ' and rate.
                     CType(f.Controls.Find("cboProductList", True).Single(), ComboBox).Text = "Dining Table"
                     CType(f.Controls.Find("cboGodownList", True).Single(), ComboBox).Text = "Workshop"
                     f.Controls.Find("txt_Qty", True).Single().Text = "2"
                     Enter(f, "grd1", 1, 11, "Table Top")
                     Enter(f, "grd1", 1, 12, "2")
                     Enter(f, "grd1", 1, 13, "1500")
                     Enter(f, "grd1", 2, 11, "Table Leg")
                     Enter(f, "grd1", 2, 12, "8")
                     Enter(f, "grd1", 2, 13, "250")
                     Click(f, "btnSave")

                     Dim lines As String() = db.Query("HomeCo", "SELECT v.EntityType, s.Name, b.GodownName, a.Quantity, a.Rate, a.Amount, a.IsDeemedPositive FROM Vouchers v INNER JOIN InventoryAllocation a ON a.VouchersID = v.VouchersID INNER JOIN tblStockItem s ON s.ID = a.StockItemsID INNER JOIN BatchAllocations b ON b.VouchersID = v.VouchersID AND b.InventoryID = a.ID WHERE v.Reference = 'MFG-5' ORDER BY a.ID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2} {3:0} {4:0.00} {5:0.00} {6}", r(0), r(1), r(2), CDec(r(3)), CDec(r(4)), CDec(r(5)), CBool(r(6)))).ToArray()
                     ' The consumed lines cost 2 × 1500 = 3000 and 8 × 250 = 2000. Their 5000
                     ' total is expected as the produced line's amount, which is 5000 / 2 = 2500 a
                     ' table. The produced line comes first and is the only one with
                     ' IsDeemedPositive True.
                     Assert.Equal(New String() {"ManufacturingJournal Dining Table Workshop 2 2500.00 5000.00 True", "ManufacturingJournal Table Top Workshop 2 1500.00 3000.00 False", "ManufacturingJournal Table Leg Workshop 8 250.00 2000.00 False"}, lines)

                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'MFG-5'").Rows(0)(0))
                     Using reopened As New BELMEVEL.Transaction.frmManufacturingJournal(id)
                         reopened.Show()
                         ' The product name and the produced quantity are checked together in one
                         ' string.
                         Assert.Equal("Dining Table 2", reopened.Controls.Find("cboProductList", True).Single().Text & " " & reopened.Controls.Find("txt_Qty", True).Single().Text)
                         Assert.Equal(New String() {"Table Top|2|1500.00|3000.00", "Table Leg|8|250.00|2000.00"}, Rows(reopened, "grd1", 1, 11, 12, 13, 14))
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub RecurringVouchersShareTheAmountOverTheRangeSkippingHolidaysAndAreSavedAsPayments()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Office Tea', 280)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Petty Cash', 210)")
        WithMain(Sub(main)
                     Dim f As Form = OpenFromGallery(main, "Recurring Vouchers")
                     CType(Field(f, "cmbExpense"), ComboBox).Text = "Office Tea"
                     CType(Field(f, "cmbLedger"), ComboBox).Text = "Petty Cash"
                     ' The test expects 90 shared equally, 30 a voucher, over the vouchers
                     ' generated in the range.
                     CType(Field(f, "txtBrAmount"), Control).Text = "90"
                     CType(Field(f, "txtNarration"), Control).Text = "Tea for staff"
                     CType(Field(f, "dtpFrom"), DateTimePicker).Value = New Date(2027, 6, 1)
                     CType(Field(f, "dtpTo"), DateTimePicker).Value = New Date(2027, 6, 7)
                     CType(Field(f, "txtMin"), NumericUpDown).Value = 2
                     CType(Field(f, "txtMax"), NumericUpDown).Value = 2
                     ' With Saturday ticked, the expected vouchers fall on the first, third and
                     ' seventh days of the range. The fifth day, a Saturday, has none.
                     CType(Field(f, "chkSaturday"), CheckBox).Checked = True
                     CType(Field(f, "cmdGenerate"), Button).PerformClick()

                     ' Ordering by date and then allocation id pairs each day's expense debit with
                     ' its cash credit.
                     Dim lines As String() = db.Query("HomeCo", "SELECT v.EntityType, v.VoucherDate, l.Name, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE v.Narration = 'Tea for staff' ORDER BY v.VoucherDate, a.AccountingAllocationsID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:yyyy-MM-dd} {2} {3:0.00} {4}", r(0), CDate(r(1)), r(2), CDec(r(3)), CBool(r(4)))).ToArray()
                     Assert.Equal(New String() {"Payment 2027-06-01 Office Tea 30.00 True", "Payment 2027-06-01 Petty Cash 30.00 False", "Payment 2027-06-03 Office Tea 30.00 True", "Payment 2027-06-03 Petty Cash 30.00 False", "Payment 2027-06-07 Office Tea 30.00 True", "Payment 2027-06-07 Petty Cash 30.00 False"}, lines)
                     ' The grid holds one row per generated voucher, three here.
                     Assert.Equal(3, CType(Field(f, "grd"), GridExtensions.DataEntryGrid).RowCount)
                 End Sub)
    End Sub

    <Fact>
    Public Sub EachVoucherTypeOpensTheWindowOfItsKindAndTheOtherVoucherWindowsOpenByName()
        WithMain(Sub(main)
                     Dim opened As New List(Of String)
                     ' Each entry's expected window type sits at the same index in the array
                     ' asserted below, so the two lists must stay in step.
                     For Each entry As String In New String() {"Stock Journal", "Physical Stock", "Manufacturing Journal", "Payment", "POS Invoice", "Physical Stock Worksheet", "Process Journal", "Manufacturing Order", "Commission Journal", "Excise Payment", "Quick Payments", "Additional Cost of Purchase", "Recurring Vouchers"}
                         Dim f As Form = OpenFromGallery(main, entry)
                         opened.Add(f.GetType().Name)
                         ' Each window is closed before the next opens, so OpenFromGallery sees
                         ' only one new window each time.
                         f.Close()
                     Next
                     Assert.Equal(New String() {"frmStockJournal", "frmPhysicalStock", "frmManufacturingJournal", "frmVoucher", "frmPOS", "frmPhysicalStockWorksheet", "frmProcessJournal", "frmManufacturingProcessOrder", "frmCommissionJournal", "frmExcisePymtRcptNew", "frmQuickPayments", "frmAdditionalCostOfPurchase", "frmRecurr"}, opened.ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub AVoucherDrilledDownFromTheVoucherListOpensInTheWindowOfItsKind()
        ' The voucher is inserted with no lines, so it can only be found by its VouchersID in the
        ' list.
        db.Execute("HomeCo", "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Reference) VALUES (23, '2027-06-11', 'StockJournal', 'SJ-D1', 'DRILL-SJ')")
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'DRILL-SJ'").Rows(0)(0))
        WithMain(Sub(main)
                     DrillDown(main, id)
                     ' Last takes the most recently added stock journal window among the MDI
                     ' children.
                     Dim opened As Form = main.MdiChildren.Last(Function(f) f.GetType().Name = "frmStockJournal")
                     Assert.Equal("DRILL-SJ", opened.Controls.Find("txt_ReferenceNo", True).Single().Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ABillwiseLedgersLineTakesItsBillsFromTheBillwiseDialogAndKeepsThemWhenReopened()
        ' Only the buyer has IsBillwiseOn set. The test expects the bill-wise dialog once that
        ' line's amount is entered.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID, IsBillwiseOn) VALUES ('Bill Buyer', 200, 1)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Bill Cash', 210)")
        Dim bills As String = "SELECT b.BillType, b.Name, b.Amount FROM BillAllocations b INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID WHERE v.Narration = 'Bills received' ORDER BY b.Amount DESC"
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Receipt")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Bills received"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Bill Buyer")
                     Dim shown As String = Nothing
                     DialogAnswer = Sub(d)
                                        Dim g As GridExtensions.DataEntryGrid = CType(d.Controls.Find("grd", True).Single(), GridExtensions.DataEntryGrid)
                                        ' Read before any edit: the dialog is expected to open
                                        ' with one New Ref line for the full 500.
                                        shown = g(1, 1).Text & " " & g(1, 3).Text
                                        ' Old Ref is not accepted as a bill type, so the cell
                                        ' refuses it.
                                        Assert.False(Enter(d, "grd", 1, 1, "Old Ref"))
                                        Enter(d, "grd", 1, 1, "Agst Ref") : Enter(d, "grd", 1, 2, "INV-5") : Enter(d, "grd", 1, 3, "300")
                                        ' Agst Ref 300 for INV-5 plus On Account 200 make up the
                                        ' 500 of the line.
                                        Enter(d, "grd", 2, 1, "On Account") : Enter(d, "grd", 2, 3, "200")
                                        CType(d.Controls.Find("btnAccept", True).Single(), Button).PerformClick()
                                    End Sub
                     ' Column 9 takes the amount on this receipt's first line, and entering it
                     ' opens the dialog answered above.
                     VoucherEntryTests.Enter(voucher, 1, 9, "500")
                     Assert.Equal("New Ref 500", shown)
                     VoucherEntryTests.Enter(voucher, 2, 3, "Bill Cash")
                     VoucherEntryTests.Enter(voucher, 2, 8, "500")
                     Press(voucher, Keys.Control Or Keys.A)
                     Dim saved As String() = db.Query("HomeCo", bills).Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2:0}", r(0), r(1), CDec(r(2)))).ToArray()
                     ' Bill types are saved as numbers: 1 for the Agst Ref line and 3 for On
                     ' Account. The On Account line's empty name leaves two spaces.
                     Assert.Equal(New String() {"1 INV-5 300", "3  200"}, saved)

                     ' Reopened and saved again, the line keeps its bills.
                     Using reopened As New BELMEVEL.Transaction.frmVouchers(db.Query("HomeCo", "SELECT * FROM Vouchers WHERE Narration = 'Bills received'").Rows(0))
                         ' The reopened window is made an MDI child of main before Show. The
                         ' second Ctrl+A save must leave the bill rows exactly as they were.
                         reopened.MdiParent = main
                         reopened.Show()
                         Press(reopened, Keys.Control Or Keys.A)
                     End Using
                     Assert.Equal(saved, db.Query("HomeCo", bills).Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2:0}", r(0), r(1), CDec(r(2)))).ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub ACostCentreLedgersLineTakesItsCostCentresFromTheCostAllocationDialogAndKeepsThemWhenReopened()
        ' Only Centre Rent has cost centres switched on. The two centres are seeded so the dialog
        ' can find them.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID, IsCostCentresOn) VALUES ('Centre Rent', 280, 1)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Centre Cash', 210)", "INSERT INTO CostCentre (Name) VALUES ('Head Office'), ('Branch')")
        Dim centres As String = "SELECT c.Name, c.Amount FROM CostCentreAllocation c INNER JOIN Vouchers v ON v.VouchersID = c.VouchersID WHERE v.Narration = 'Rent shared' ORDER BY c.Amount DESC"
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Rent shared"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Centre Rent")
                     DialogAnswer = Sub(d)
                                        ' Warehouse is not a seeded cost centre, so the cell
                                        ' refuses it.
                                        Assert.False(Enter(d, "grd", 1, 1, "Warehouse"))
                                        Enter(d, "grd", 1, 1, "Head Office") : Enter(d, "grd", 1, 2, "600")
                                        Enter(d, "grd", 2, 1, "Branch") : Enter(d, "grd", 2, 2, "300")
                                        CType(d.Controls.Find("btnAccept", True).Single(), Button).PerformClick()
                                    End Sub
                     ' 600 + 300 = 900 matches the amount split in the dialog. Here the first
                     ' line's amount goes in column 8 and the cash in column 9, the reverse of the
                     ' receipt test.
                     VoucherEntryTests.Enter(voucher, 1, 8, "900")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Centre Cash")
                     VoucherEntryTests.Enter(voucher, 2, 9, "900")
                     Press(voucher, Keys.Control Or Keys.A)
                     Dim saved As String() = db.Query("HomeCo", centres).Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0}", r(0), CDec(r(1)))).ToArray()
                     Assert.Equal(New String() {"Head Office 600", "Branch 300"}, saved)

                     Using reopened As New BELMEVEL.Transaction.frmVouchers(db.Query("HomeCo", "SELECT * FROM Vouchers WHERE Narration = 'Rent shared'").Rows(0))
                         reopened.MdiParent = main
                         reopened.Show()
                         Press(reopened, Keys.Control Or Keys.A)
                     End Using
                     ' Reopening and saving again must give the same two allocations.
                     Assert.Equal(saved, db.Query("HomeCo", centres).Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0}", r(0), CDec(r(1)))).ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub ALineTakingItsLedgerPastItsCreditLimitIsWarnedOf()
        ' The buyer's credit limit of 1000 sits between the two amounts entered below.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID, CreditLimit) VALUES ('Limit Buyer', 200, 1000)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Limit Income', 270)")
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Journal")
                     Dim warnings As New List(Of String)
                     ' msgbox_text is a non-public field of the warning dialog, read by reflection
                     ' to get the message.
                     Dim seen As Action(Of Form) = Sub(d)
                                                       warnings.Add(CStr(d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)))
                                                       d.Close()
                                                   End Sub
                     VoucherEntryTests.Enter(voucher, 1, 3, "Limit Buyer")
                     ' DialogAnswer is set again before each entry because it is cleared after one
                     ' dialog. At 900 the balance stays within 1000, and only the 1500 entry is
                     ' expected to warn.
                     DialogAnswer = seen
                     VoucherEntryTests.Enter(voucher, 1, 8, "900")
                     DialogAnswer = seen
                     VoucherEntryTests.Enter(voucher, 1, 8, "1500")
                     DialogAnswer = Nothing
                     ' The message names the limit and the balance the line would reach, 1,500.00
                     ' Dr.
                     Assert.Equal(New String() {"Limit Buyer: credit limit 1,000.00 exceeded, balance 1,500.00 Dr."}, warnings.ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub ADoubleClickOnARowHeaderOfTheVoucherListOpensThatRowsVoucher()
        ' The receipt row is inserted directly with type 2 and amount 25, only to be opened from
        ' the list.
        db.Execute("HomeCo", "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Narration, Amount) VALUES (2, '2027-06-20', 'Receipt', 'R-HD', 'Header row receipt', 25)")
        WithMain(Sub(main)
                     Dim list As Form = OpenFromGallery(main, "frmEditVouchers")
                     Dim grd As DataGridView = CType(list.Controls.Find("grd", True).Single(), DataGridView)
                     Dim row As Integer = grd.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells("VoucherNumber").Value) = "R-HD").Index
                     ' This ensures the double-click does not land on a row that was already
                     ' current.
                     Assert.NotEqual(row, grd.CurrentRow.Index)
                     ' The row is scrolled into view so its header rectangle is on screen. Column
                     ' -1 is the row header.
                     grd.FirstDisplayedScrollingRowIndex = row
                     Dim header As Drawing.Rectangle = grd.GetCellDisplayRectangle(-1, row, False)
                     ' A left mouse-down five pixels inside the header selects that row before the
                     ' double-click is raised.
                     PayrollMoreTests.Raise(grd, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + 5, 0))
                     PayrollMoreTests.Raise(grd, "OnDoubleClick", EventArgs.Empty)
                     ' The newest voucher window must show the narration of the row whose header
                     ' was double-clicked.
                     Assert.Equal("Header row receipt", main.MdiChildren.Last(Function(w) w.GetType().Name = "frmVouchers").Controls.Find("txt_Narration", True).Single().Text)
                 End Sub)
    End Sub
End Class
