' Drives the entry grids of the journal voucher window and the stock journal as a user would: it
' moves the current cell, types into the grid's editing TextBox and sends keys, then checks the
' grid's cells and the rows a save wrote to HomeCo. Each test first seeds the ledgers or stock
' items it will type, through the shared company fixture. So when a cell is entered, the name
' typed already exists in the database.
Imports System.Data
Imports System.Reflection

''' <summary>Typing into the entry grids of the voucher window (012 frmVoucher) and the stock journal (frmStockJournal).</summary>
<Collection("Company")>
Public Class EntryGridTests
    ''' <summary>
    ''' The company fixture handed in by xUnit for the Company collection; tests seed and query
    ''' HomeCo through it.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Searches the whole control tree of the form by name; Single throws unless exactly one
    ''' control has that name, so a renamed or duplicated grid fails here.
    ''' </summary>
    Private Shared Function Grid(ByVal f As Form, ByVal name As String) As GridExtensions.DataEntryGrid
        Return CType(f.Controls.Find(name, True).Single(), GridExtensions.DataEntryGrid)
    End Function

    <Fact>
    Public Sub NewClosesTheEditorOfACellTheUserWasTyping()
        ' Rent G is the full ledger name entered at the end; the partial text typed first is left
        ' unconfirmed, and that open editor is the state btnNew must clear.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Rent G')")
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Journal")
                                      Dim grd As GridExtensions.DataEntryGrid = Grid(voucher, "grd")
                                      grd.CurrentCell.MoveTo(1, 3)
                                      grd.CurrentCell.StartEdit()
                                      ' The grid's cell editor is its single TextBox child; Single
                                      ' fails if a second one appears.
                                      grd.Controls.OfType(Of TextBox)().Single().Text = "Ren"
                                      ' ConfirmChanges returns False for the partial text, so the
                                      ' cell is still in edit mode when New is clicked.
                                      Assert.False(grd.CurrentCell.ConfirmChanges())
                                      CType(voucher.Controls.Find("btnNew", True).Single(), Button).PerformClick()
                                      Assert.False(grd.CurrentCell.IsEditing)
                                      Assert.False(grd.Controls.OfType(Of TextBox)().Single().Visible)
                                      ' Entering the full name into the same cell after New shows
                                      ' that the cleared editor does not carry the stale text.
                                      VoucherEntryTests.Enter(voucher, 1, 3, "Rent G")
                                      Assert.Equal("Rent G", grd(1, 3).Text)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AJournalTakesTheCashLedger()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Wages G')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Cash G', 210)")
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Journal")
                                      voucher.Controls.Find("txt_Narration", True).Single().Text = "Wages paid by journal"
                                      VoucherEntryTests.Enter(voucher, 1, 3, "Wages G")
                                      VoucherEntryTests.Enter(voucher, 1, 8, "400")
                                      VoucherEntryTests.Enter(voucher, 2, 3, "Cash G")
                                      VoucherEntryTests.Enter(voucher, 2, 9, "400")
                                      Press(voucher, Keys.Control Or Keys.A)
                                  End Sub)
        ' Each allocation becomes 'name amount flag', with the amount shown without decimals and
        ' rows ordered by allocation id to follow the grid's lines; e.g. Amount 400.00 with
        ' DeemedPositive 1 gives 'Wages G 400 True'. The narration is what picks this voucher out
        ' of HomeCo.
        Dim lines As String() = db.Query("HomeCo", "SELECT l.Name, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE v.Narration = 'Wages paid by journal' ORDER BY a.AccountingAllocationsID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0} {2}", r(0), CDec(r(1)), CBool(r(2)))).ToArray()
        ' The column-8 amount is stored with DeemedPositive True and the column-9 amount with
        ' False.
        Assert.Equal(New String() {"Wages G 400 True", "Cash G 400 False"}, lines)
    End Sub

    <Fact>
    Public Sub TabInTheStockJournalsItemCellMovesToTheGodown()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Steel G')")
        ' The outer handler closes any dialog the stock journal raises while the inner action
        ' runs, so no modal box blocks the test.
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(Sub(main)
                                      Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Stock Journal")
                                      Dim grd As GridExtensions.DataEntryGrid = Grid(f, "grd1")
                                      grd.CurrentCell.MoveTo(4, 1)
                                      grd.CurrentCell.StartEdit()
                                      Dim box As TextBox = grd.Controls.OfType(Of TextBox)().Single()
                                      box.Text = "Steel G"
                                      ' Tab as Windows Forms routes it: the form's command keys first, then the box being typed in.
                                      If Not CBool(f.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {New Message, Keys.Tab})) Then
                                          ' OnKeyDown runs only when ProcessCmdKey reports the key
                                          ' unhandled; both methods are Protected, hence the
                                          ' reflection calls.
                                          GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {New KeyEventArgs(Keys.Tab)})
                                      End If
                                      ' The item text stays in its cell after Tab, and the current
                                      ' column becomes 2.
                                      Assert.Equal("Steel G", grd(4, 1).Text)
                                      Assert.Equal(2, grd.CurrentCell.ColIndex)
                                  End Sub))
    End Sub
End Class
