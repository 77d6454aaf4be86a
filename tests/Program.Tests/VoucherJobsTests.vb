' Exercises more of the accounting voucher window through the main window: saving each voucher
' type, the ledgers a line accepts, numbering after a restart, stock items on a sales line, print
' preview, amounts in words, memorized vouchers, altering and deleting from the voucher list, and
' attachments. Each test seeds ledgers or vouchers with db.Execute and drives the windows with the
' helpers of VoucherEntryTests. It answers any modal window through Answering and then queries the
' company database. Answering wraps only the step that raises a dialog. Work that must wait until
' the dialog's loop is running is queued with BeginInvoke.
Imports System.Data
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The accounting voucher window's jobs (012 frmVoucher): numbering, lines, the voucher list, attachments.</summary>
<Collection("Company")>
Public Class VoucherJobsTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Runs test in the main window of the open company (not shown).</summary>
    Friend Shared Sub WithMain(ByVal test As Action(Of MDIMain))
        ' Every run here is hidden, so the tests in this class pass no show argument.
        ScreenDriving.WithMain(test, show:=False)
    End Sub

    ''' <summary>Runs action while answer handles each modal window that opens; the message boxes' texts seen.</summary>
    Friend Shared Function Answering(ByVal answer As Action(Of Form), ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        ' handled keeps a form from being answered twice when the same window is reported again.
        Dim handled As New HashSet(Of Form)
        ScreenDriving.Answering(Sub(f)
                                    If Not handled.Add(f) Then Return
                                    ' Only forms with the private msgbox_text field add a text;
                                    ' other dialogs add nothing to the returned list but are still
                                    ' answered.
                                    Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                    If text IsNot Nothing Then seen.Add(CStr(text.GetValue(f)))
                                    ' The text is recorded before answer runs, so a box that
                                    ' answer closes is still reported.
                                    answer(f)
                                End Sub, action)
        Return seen
    End Function

    ''' <summary>Clicks the button of a window with that caption.</summary>
    Friend Shared Sub Click(ByVal f As Form, ByVal caption As String)
        ' Removing the ampersand lets a caption such as &Yes match Yes; First throws when no
        ' button matches.
        f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = caption).PerformClick()
    End Sub

    Private Shared Function Grid(ByVal voucher As Form) As GridExtensions.DataEntryGrid
        Return CType(voucher.Controls.Find("grd", True).Single(), GridExtensions.DataEntryGrid)
    End Function

    <Fact>
    Public Sub EachVoucherTypeIsSavedAsItsKindWithItsNumberAndItsParty()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Kind Cash', 210), ('Kind Bank', 220), ('Kind Tax', 140), ('Kind Expense', 280)",
                   "INSERT INTO LEDGER (Name) VALUES ('Kind Party')")
        ' Each row holds the gallery entry, the first and second ledgers, and the EntityType the
        ' saved voucher should carry.
        Dim entries As String(,) = {{"Payment", "Kind Expense", "Kind Cash", "Payment"}, {"Receipt", "Kind Party", "Kind Bank", "Receipt"}, {"Contra", "Kind Bank", "Kind Cash", "Contra"},
                                    {"Journal", "Kind Expense", "Kind Party", "Journal"}, {"Sales", "Kind Party", "Kind Tax", "SalesVoucher"}, {"Purchase", "Kind Party", "Kind Tax", "PurchaseVoucher"},
                                    {"Credit Note", "Kind Party", "Kind Tax", "CreditNote"}, {"Debit Note", "Kind Party", "Kind Tax", "DebitNote"}, {"Memo", "Kind Expense", "Kind Party", "Memorandum"}}
        Dim shown As New List(Of String)
        WithMain(Sub(main)
                     For i As Integer = 0 To entries.GetUpperBound(0)
                         Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, entries(i, 0))
                         ' Today's date replaces the one OpenVoucher set.
                         voucher.Controls.Find("DTP_VoucherDate", True).Single().Text = Date.Today.ToString("dd/MM/yyyy")
                         voucher.Controls.Find("txt_Narration", True).Single().Text = "Kind " & entries(i, 0)
                         ' Voucher types differ in which side their first line opens on, so the
                         ' amount goes to debit column 8 when the line shows Dr and to credit
                         ' column 9 otherwise. The second line takes the other column.
                         Dim firstDr As Boolean = Grid(voucher)(1, 2).Text = "Dr"
                         VoucherEntryTests.Enter(voucher, 1, 3, entries(i, 1))
                         VoucherEntryTests.Enter(voucher, 1, If(firstDr, 8, 9), "70")
                         VoucherEntryTests.Enter(voucher, 2, 3, entries(i, 2))
                         VoucherEntryTests.Enter(voucher, 2, If(firstDr, 9, 8), "70")
                         ' The number is taken before saving, so it can be compared with what is
                         ' stored.
                         shown.Add(voucher.Controls.Find("txtVoucherNo", True).Single().Text)
                         Press(voucher, Keys.Control Or Keys.A)
                         ' Closing each window keeps OpenVoucher's lookup of the single visible
                         ' voucher window working on the next pass.
                         voucher.Close()
                     Next
                 End Sub)
        For i As Integer = 0 To entries.GetUpperBound(0)
            Dim row As DataRow = db.Query("HomeCo", "SELECT v.EntityType, v.VoucherNumber, v.PartyName, t.Name FROM Vouchers v INNER JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE v.Narration = 'Kind " & entries(i, 0) & "'").Rows(0)
            Assert.NotEqual("", shown(i))
            ' For the Sales row the expected text is SalesVoucher, the shown number, Kind Party
            ' and Sales: the first line's ledger is stored as the party, and the type's name
            ' matches the gallery entry.
            Assert.Equal(String.Join("|", entries(i, 3), shown(i), entries(i, 1), entries(i, 0)), String.Join("|", row(0), row(1), row(2), row(3)))
        Next
    End Sub

    <Fact>
    Public Sub APaymentsCreditLineTakesOnlyACashOrBankLedger()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Supplier P')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Petty Cash P', 210)")
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                     Dim g As GridExtensions.DataEntryGrid = Grid(voucher)
                     ' Row 2 of a Payment is its credit line.
                     g.CurrentCell.MoveTo(2, 3)
                     g.CurrentCell.StartEdit()
                     g.Controls.OfType(Of TextBox)().Single().Text = "Supplier P"
                     ' A ledger without a parent is refused there and the editor stays open, so
                     ' the same TextBox is retyped.
                     Assert.False(g.CurrentCell.ConfirmChanges())
                     g.Controls.OfType(Of TextBox)().Single().Text = "Petty Cash P"
                     ' The ledger under ParentID 210 is accepted in that cell.
                     Assert.True(g.CurrentCell.ConfirmChanges())
                 End Sub)
    End Sub

    <Fact>
    Public Sub ANewVoucherIsNumberedByItsPlaceInItsTypeSinceTheRestartBetweenPrefixAndSuffix()
        ' Seeds a prefix, a suffix and a restart from 2026-12-01 for VTypeID 8, plus a voucher
        ' numbered 7 dated before the restart.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Vendor DN')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Returns DN', 140)",
                   "INSERT INTO VoucherPrefix (VTypeID, Particulars) VALUES (8, 'DN/')", "INSERT INTO VoucherSuffix (VTypeID, Particulars) VALUES (8, '/26')",
                   "INSERT INTO VoucherRestartNumbering (VTypeID, RestartFrom, Particulars, StartingNo) VALUES (8, '2026-12-01', 'Additional', 'auto')",
                   "INSERT INTO Vouchers (EntityType, VoucherTypesID, VoucherNumber, VoucherDate, Narration, Amount) VALUES ('DebitNote', 8, 'DN/7/26', '2026-11-20', 'Numbered DN', 40)")
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Debit Note")
                     ' The later date is saved first, so the earlier one has to be placed ahead of
                     ' it when it is saved; the same window is reused for both entries.
                     For Each day As String In New String() {"10/12/2026", "05/12/2026"}
                         voucher.Controls.Find("DTP_VoucherDate", True).Single().Text = day
                         voucher.Controls.Find("txt_Narration", True).Single().Text = "Numbered DN"
                         VoucherEntryTests.Enter(voucher, 1, 3, "Vendor DN")
                         VoucherEntryTests.Enter(voucher, 1, 8, "40")
                         VoucherEntryTests.Enter(voucher, 2, 3, "Returns DN")
                         VoucherEntryTests.Enter(voucher, 2, 9, "40")
                         Press(voucher, Keys.Control Or Keys.A)
                     Next
                 End Sub)
        Dim numbers As String() = db.Query("HomeCo", "SELECT VoucherDate, VoucherNumber, PartyName FROM Vouchers WHERE Narration = 'Numbered DN' ORDER BY VoucherDate").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0:MM-dd} {1} {2}", CDate(r(0)), r(1), r(2))).ToArray()
        ' The 20 November voucher keeps DN/7/26 because it falls before the restart. Of the two
        ' after it, 5 December takes 1 and 10 December takes 2, even though 10 December was saved
        ' first. The seeded row has no party, so its line ends in a space.
        Assert.Equal(New String() {"11-20 DN/7/26 ", "12-05 DN/1/26 Vendor DN", "12-10 DN/2/26 Vendor DN"}, numbers)
    End Sub

    <Fact>
    Public Sub ASalesVoucherTakesTwoStockItemsOnItsSalesLineAndKeepsThemAndTheNextSaleTakesTheLastRate()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Item Buyer')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Item Sales', 230)",
                   "INSERT INTO tblStockItem (Name) VALUES ('Widget S')", "INSERT INTO tblStockItem (Name) VALUES ('Gadget S')")
        Dim lastRate As String = Nothing
        ' Same steps as VoucherEntryTests.Enter, but on any grid; here it is the item window's
        ' grid.
        Dim type = Sub(g As GridExtensions.DataEntryGrid, row As Integer, col As Integer, text As String)
                       g.CurrentCell.MoveTo(row, col)
                       g.CurrentCell.StartEdit()
                       g.Controls.OfType(Of TextBox)().Single().Text = text
                       Assert.True(g.CurrentCell.ConfirmChanges(), text)
                   End Sub
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Sales")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Two items sold"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Item Buyer")
                     VoucherEntryTests.Enter(voucher, 1, 8, "130")
                     Answering(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                   Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                   type(g, 1, 1, "Widget S") : type(g, 1, 2, "2") : type(g, 1, 3, "50")
                                                                   type(g, 2, 1, "Gadget S") : type(g, 2, 2, "1") : type(g, 2, 3, "30")
                                                                   g.RaiseCurrentCellKeyDown(New KeyEventArgs(Keys.Control Or Keys.A))
                                                               End Sub)), Sub() VoucherEntryTests.Enter(voucher, 2, 3, "Item Sales"))
                     Assert.Equal("130", Grid(voucher)(2, 9).Text)
                     Press(voucher, Keys.Control Or Keys.A)

                     ' The next sale of the item to the party takes its last rate (ItemPrice).
                     VoucherEntryTests.Enter(voucher, 1, 3, "Item Buyer")
                     VoucherEntryTests.Enter(voucher, 1, 8, "150")
                     Answering(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                   Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                   type(g, 1, 1, "Widget S")
                                                                   ' The rate is read right after the item is chosen,
                                                                   ' before any rate is typed, so it can only come from
                                                                   ' the earlier sale.
                                                                   lastRate = g(1, 3).Text
                                                                   type(g, 1, 2, "3")
                                                                   g.RaiseCurrentCellKeyDown(New KeyEventArgs(Keys.Control Or Keys.A))
                                                               End Sub)), Sub() VoucherEntryTests.Enter(voucher, 2, 3, "Item Sales"))
                     ' With the carried rate of 50, a quantity of 3 gives 150, which fills the
                     ' sales line.
                     Assert.Equal("150", Grid(voucher)(2, 9).Text)
                 End Sub)
        Assert.Equal("50", lastRate)
        ' Only the first sale's items are read, in the order they were entered.
        Dim items As String() = db.Query("HomeCo", "SELECT s.Name, i.Quantity, i.Rate, i.Amount, l.Name FROM InventoryAllocation i INNER JOIN Vouchers v ON v.VouchersID = i.VouchersID INNER JOIN tblStockItem s ON s.ID = i.StockItemsID INNER JOIN LEDGER l ON l.ID = i.LedgerID WHERE v.Narration = 'Two items sold' ORDER BY i.InventoryAllocationID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0} {2:0} {3:0} {4}", r(0), CDec(r(1)), CDec(r(2)), CDec(r(3)), r(4))).ToArray()
        Assert.Equal(New String() {"Widget S 2 50 100 Item Sales", "Gadget S 1 30 30 Item Sales"}, items)
    End Sub

    <Fact>
    Public Sub APrintedVoucherIsPreviewedWithItsLinesAndItsAmountInWords()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Printer Rent')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Printer Cash', 210)")
        Dim footer As String = Nothing, lines As String = Nothing, shown As Boolean
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                     VoucherEntryTests.Enter(voucher, 1, 3, "Printer Rent")
                     VoucherEntryTests.Enter(voucher, 1, 8, "1234.50")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Printer Cash")
                     VoucherEntryTests.Enter(voucher, 2, 9, "1234.50")
                     Press(voucher, Keys.Control Or Keys.A)
                     CType(Field(voucher, "btnPrev"), Button).PerformClick()
                     Answering(Sub(f)
                                   Dim page As PrintPreviewControl = CType(Field(f, "PrintPreviewControl1"), PrintPreviewControl)
                                   ' The preview counts as shown when its control has either a
                                   ' background image or a document.
                                   shown = page.BackgroundImage IsNot Nothing OrElse page.Document IsNot Nothing
                                   Dim container As Object = Field(f, "GrdContainer")
                                   Dim g = Function(name As String) CType(Field(container, name), Syncfusion.Windows.Forms.Grid.GridControl)
                                   footer = g("gridControl3")(2, 1).Text
                                   ' Rows 2 and 3 of the lines grid give the ledger from column 1,
                                   ' then columns 2 and 3 joined with no space. The expected text
                                   ' therefore has each row's amount in just one of those columns,
                                   ' written with a thousands separator.
                                   lines = String.Join("|", Enumerable.Range(2, 2).Select(Function(r) g("gridControl2")(r, 1).Text & " " & g("gridControl2")(r, 2).Text & g("gridControl2")(r, 3).Text))
                                   f.Close()
                               End Sub, Sub() CType(Field(voucher, "btnPreview"), Button).PerformClick())
                 End Sub)
        Assert.True(shown)
        Assert.Equal("Printer Rent 1,234.50|Printer Cash 1,234.50", lines)
        ' 1234.50 is spelled as 1234 and then 50, with the Rupees prefix.
        Assert.Equal("Amount (in words): Rupees One Thousand Two Hundred and Thirty Four And Fifty Only", footer)
    End Sub

    <Fact>
    Public Sub AmountsAreSpelledInThousandsLakhsAndCrores()
        Dim words As New BELMEVEL.Transaction.Num2Words
        ' A whole amount carries no Rupees prefix.
        Assert.Equal("Seventy Five Only", words.Convert(75D))
        ' 1,000,000 is ten lakh in Indian grouping, where a lakh is 100,000.
        Assert.Equal("Ten Lakh Only", words.Convert(1000000D))
        ' 20,040,005 splits into 2 crore (20,000,000), 40 thousand and 5; the empty lakh and
        ' hundred places are left out.
        Assert.Equal("Two Crore Forty Thousand Five Only", words.Convert(20040005D))
        ' With paise the prefix appears, and the 05 is spelled Five after And.
        Assert.Equal("Rupees Three Hundred And Five Only", words.Convert(300.05D))
    End Sub

    <Fact>
    Public Sub AMemorizedVoucherIsRemindedOnTheHomePageAndRecalledAsANewVoucher()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Memo Rent')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Memo Cash', 210)")
        Dim page As String = Nothing
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Memorized rent"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Memo Rent")
                     VoucherEntryTests.Enter(voucher, 1, 8, "700")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Memo Cash")
                     VoucherEntryTests.Enter(voucher, 2, 9, "700")
                     ' Ctrl+M opens the memorize dialog; its name and the first frequency are set,
                     ' then OK is queued to run once the dialog is showing.
                     Answering(Sub(f)
                                   CType(Field(f, "txtDocumentName"), Control).Text = "Rent every day"
                                   CType(Field(f, "cboHowOften"), ComboBox).SelectedIndex = 0
                                   f.BeginInvoke(New Action(AddressOf CType(Field(f, "ButtonOK"), Button).PerformClick))
                               End Sub, Sub() Press(voucher, Keys.Control Or Keys.M))
                     voucher.Close()

                     ' The home page is built from its type name by reflection and shown, so its
                     ' HTML holds the reminder read below.
                     Dim home As Form = CType(Activator.CreateInstance(GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmHomePage")), Form)
                     home.Show()
                     page = Field(home, "pageHtml").ToString()
                     home.Close()

                     Dim list As ListView = main.MdiChildren.OfType(Of TransactionForm)().Single().Controls.OfType(Of ListView)().Single()
                     ' Selecting the gallery entry and calling the protected OnItemActivate by
                     ' reflection activates it, which opens the memorized documents dialog
                     ' answered next.
                     list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "MemorizedDocumentList").Selected = True
                     Answering(Sub(f)
                                   Dim rows As DataGridView = CType(Field(f, "DataGridView1"), DataGridView)
                                   ' The row whose first cell starts with the memorized name is
                                   ' chosen.
                                   rows.CurrentCell = rows.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value).StartsWith("Rent every day")).Cells(0)
                                   f.BeginInvoke(New Action(AddressOf CType(Field(f, "OK_Button"), Button).PerformClick))
                               End Sub, Sub() GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty}))
                     Dim recalled As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmVoucher" AndAlso f.Visible)
                     ' The recalled voucher comes back with both ledgers and amounts of the
                     ' memorized one.
                     Assert.Equal({"Memo Rent", "700", "Memo Cash", "700"}, {Grid(recalled)(1, 3).Text, Grid(recalled)(1, 8).Text, Grid(recalled)(2, 3).Text, Grid(recalled)(2, 9).Text})
                     Press(recalled, Keys.Control Or Keys.A)
                 End Sub)
        Assert.Contains("Rent every day", page)
        ' TotalAmount is stored against the memorized voucher's ID, which is found by its
        ' narration.
        Assert.Equal("700", db.Query("HomeCo", "SELECT m.TotalAmount FROM MemorizedDocuments m INNER JOIN Vouchers v ON v.VouchersID = m.VoucherID WHERE v.Narration = 'Memorized rent'").Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(0)).ToString("0")).Single())
        ' Two rows are expected: the voucher kept by memorizing, which was never saved with
        ' Ctrl+A, and the recalled one saved above.
        Assert.Equal(2, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Memorized rent'").Rows.Count)
    End Sub

    <Fact>
    Public Sub TheMemorizeDialogClosesOnCancelWithItsNameLeftEmpty()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Cancel Rent')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Cancel Cash', 210)")
        Dim cancelTookFocus As Boolean
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                     VoucherEntryTests.Enter(voucher, 1, 3, "Cancel Rent")
                     VoucherEntryTests.Enter(voucher, 1, 8, "40")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Cancel Cash")
                     VoucherEntryTests.Enter(voucher, 2, 9, "40")
                     ' A click on Cancel first takes the focus from the (empty) name box, then clicks.
                     Answering(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                   Dim cancel As Button = CType(Field(f, "ButtonCancel"), Button)
                                                                   CType(Field(f, "txtDocumentName"), Control).Focus()
                                                                   ' Focus returns False if the empty name box keeps
                                                                   ' the focus; the test requires that the focus moves
                                                                   ' to Cancel.
                                                                   cancelTookFocus = cancel.Focus()
                                                                   If Not cancelTookFocus Then CType(Field(f, "txtDocumentName"), Control).Text = "refused" ' else it stays open
                                                                   cancel.PerformClick()
                                                               End Sub)), Sub() Press(voucher, Keys.Control Or Keys.M))
                 End Sub)
        Assert.True(cancelTookFocus)
        ' No memorized document may point at a voucher that holds the Cancel Rent ledger.
        Assert.Equal(0, db.Query("HomeCo", "SELECT m.VoucherID FROM MemorizedDocuments m INNER JOIN LEDGER l ON l.Name = 'Cancel Rent' INNER JOIN AccountingAllocations a ON a.VouchersID = m.VoucherID AND a.LedgerID = l.ID").Rows.Count)
    End Sub

    <Fact>
    Public Sub AnAmountMovesWithItsLinesSideAndALineWithoutAmountIsRefusedWithItsMessage()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Rent J')", "INSERT INTO LEDGER (Name) VALUES ('Owner J')")
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Journal")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Zero line journal"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Rent J")
                     VoucherEntryTests.Enter(voucher, 1, 8, "250")
                     ' Changing the side to Cr moves the 250 from debit column 8 to credit column
                     ' 9.
                     VoucherEntryTests.Enter(voucher, 1, 2, "Cr")
                     Assert.Equal({"", "250"}, {Grid(voucher)(1, 8).Text, Grid(voucher)(1, 9).Text})
                     VoucherEntryTests.Enter(voucher, 2, 2, "Dr")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Owner J")
                     Dim seen As List(Of String) = Answering(Sub(box) box.Close(), Sub() Press(voucher, Keys.Control Or Keys.A))
                     Assert.Equal("Every line of the entry needs an amount.", Assert.Single(seen))
                 End Sub)
        Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Zero line journal'").Rows.Count)
    End Sub

    <Fact>
    Public Sub AVoucherDrilledIntoFromTheVoucherListIsAlteredAndDeleted()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Tenant L')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Cash L', 210)")
        Const lines As String = "SELECT a.Amount FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID WHERE v.Narration = 'Drilled receipt'"
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Receipt")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Drilled receipt"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Tenant L")
                     ' On a Receipt the tenant is credited in column 9 and the cash is debited in
                     ' column 8.
                     VoucherEntryTests.Enter(voucher, 1, 9, "200")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Cash L")
                     VoucherEntryTests.Enter(voucher, 2, 8, "200")
                     Press(voucher, Keys.Control Or Keys.A)
                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Drilled receipt'").Rows(0)(0))

                     ' Opens the voucher list from the gallery, focuses the saved voucher's row
                     ' and double-clicks the grid, which opens the voucher in an frmVouchers
                     ' window. The list is closed and that window is returned.
                     Dim drill = Function() As Form
                                     Dim list As ListView = main.MdiChildren.OfType(Of TransactionForm)().Single().Controls.OfType(Of ListView)().Single()
                                     list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "frmEditVouchers").Selected = True
                                     GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
                                     Dim vouchers As Form = main.MdiChildren.Last(Function(f) f.GetType().Name = "frmEditVouchers")
                                     Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Field(vouchers, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                                     Dim rows As DataTable = CType(CType(vouchers.Controls.Find("grd", True).Single(), DataGridView).DataSource, DataTable)
                                     ' The row handle is taken as the row's position in the
                                     ' DataTable bound to the grid.
                                     view.FocusedRowHandle = rows.Rows.IndexOf(rows.Select("VouchersID = " & id).Single())
                                     GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vouchers.Controls.Find("grd", True).Single(), New Object() {EventArgs.Empty})
                                     vouchers.Close()
                                     Return main.MdiChildren.Last(Function(f) f.GetType().Name = "frmVouchers" AndAlso Not f.IsDisposed)
                                 End Function
                     Dim opened As Form = drill()
                     Assert.Equal("Tenant L", Grid(opened)(1, 3).Text)
                     VoucherEntryTests.Enter(opened, 1, 9, "260")
                     VoucherEntryTests.Enter(opened, 2, 8, "260")
                     Press(opened, Keys.Control Or Keys.A)
                     opened.Close()
                     ' Both lines now carry 260.
                     Assert.Equal({260D, 260D}, db.Query("HomeCo", lines).Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(0))).ToArray())
                     ' The ID is unchanged, so altering updates the saved voucher rather than
                     ' adding another.
                     Assert.Equal(id, CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Drilled receipt'").Rows(0)(0)))

                     opened = drill()
                     ' The delete asks for confirmation, which is answered Yes; afterwards the
                     ' allocations and the voucher are both gone.
                     Answering(Sub(box) Click(box, "Yes"), Sub() CType(Field(opened, "btnDelete"), Button).PerformClick())
                 End Sub)
        Assert.Equal(0, db.Query("HomeCo", lines).Rows.Count)
        Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Drilled receipt'").Rows.Count)
    End Sub

    <Fact>
    Public Sub AFileAttachedToAVoucherIsKeptUnderItAndShownWhenItIsReopened()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Landlord A')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Bank A', 220)")
        ' A GUID in the name keeps the file unique in the shared temp folder.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "lease-" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllText(file, "lease")
        Dim shown As String = Nothing
        WithMain(Sub(main)
                     Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Attached payment"
                     VoucherEntryTests.Enter(voucher, 1, 3, "Landlord A")
                     VoucherEntryTests.Enter(voucher, 1, 8, "900")
                     VoucherEntryTests.Enter(voucher, 2, 3, "Bank A")
                     VoucherEntryTests.Enter(voucher, 2, 9, "900")
                     Press(voucher, Keys.Control Or Keys.A)
                     CType(Field(voucher, "btnPrev"), Button).PerformClick()
                     Answering(Sub(f)
                                   ' The attachments window gets the file path in column 2 and a
                                   ' description in column 3, with OK queued; any other modal
                                   ' window here is answered Yes.
                                   If f.GetType().Name = "frmAttachments" Then
                                       Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                       g(1, 2).Text = file
                                       g(1, 3).Text = "Lease"
                                       f.BeginInvoke(New Action(AddressOf CType(Field(f, "btn_OK"), Button).PerformClick))
                                   Else
                                       Click(f, "Yes")
                                   End If
                               End Sub, Sub() CType(Field(voucher, "btnAttachments"), Button).PerformClick())
                     ' Reopening the attachments shows the full path typed before.
                     Answering(Sub(f)
                                   shown = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)(1, 2).Text
                                   f.Close()
                               End Sub, Sub() CType(Field(voucher, "btnAttachments"), Button).PerformClick())
                 End Sub)
        Assert.Equal(file, shown)
        ' The database keeps only the file's name with its description, linked to the voucher
        ' through its Guid.
        Assert.Equal(IO.Path.GetFileName(file) & " Lease", db.Query("HomeCo", "SELECT a.FILENAME, a.DESCRIPTION FROM ATTACHMENTS a INNER JOIN Vouchers v ON v.Guid = a.GUID WHERE v.Narration = 'Attached payment'").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1)).Single())
    End Sub
End Class
