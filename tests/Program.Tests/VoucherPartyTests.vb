Imports System.Data
Imports BELMEVEL.UI

''' <summary>The party a voucher entered in the voucher window (012 frmVoucher) is saved with.</summary>
<Collection("Company")>
Public Class VoucherPartyTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub APurchaseEnteredItemLineFirstIsSavedWithTheSupplierAsItsParty()
        ' The ledgers and the stock item are created by the test itself, so the voucher it saves
        ' can only be tied to these names.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Party Supplier', 160), ('Party Purchases', 240)", "INSERT INTO tblStockItem (Name) VALUES ('Party Bolt')")
        VoucherJobsTests.WithMain(Sub(main)
                                      Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Purchase")
                                      voucher.Controls.Find("txt_Narration", True).Single().Text = "Bolts bought"
                                      VoucherEntryTests.Enter(voucher, 1, 2, "Dr")
                                      ' BeginInvoke queues the grid filling on the window's
                                      ' message loop, so it runs once the window that came up is
                                      ' handling messages rather than inside the call that showed
                                      ' it.
                                      VoucherJobsTests.Answering(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                                                     Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                                                     ' Each pair is a grid column index and the text
                                                                                                     ' typed there: the item name in column 1, then 5 and
                                                                                                     ' 8 in columns 2 and 3.
                                                                                                     For Each cell As String() In {({"1", "Party Bolt"}), ({"2", "5"}), ({"3", "8"})}
                                                                                                         g.CurrentCell.MoveTo(1, CInt(cell(0)))
                                                                                                         g.CurrentCell.StartEdit()
                                                                                                         g.Controls.OfType(Of TextBox)().Single().Text = cell(1)
                                                                                                         ' ConfirmChanges returns False when the cell rejects
                                                                                                         ' the text; passing the text as the message names
                                                                                                         ' the cell that failed.
                                                                                                         Assert.True(g.CurrentCell.ConfirmChanges(), cell(1))
                                                                                                     Next
                                                                                                     ' Ctrl+A is raised on the grid itself, the same key
                                                                                                     ' the voucher window is saved with below.
                                                                                                     g.RaiseCurrentCellKeyDown(New KeyEventArgs(Keys.Control Or Keys.A))
                                                                                                 End Sub)), Sub() VoucherEntryTests.Enter(voucher, 1, 3, "Party Purchases"))
                                      VoucherEntryTests.Enter(voucher, 2, 2, "Cr")
                                      VoucherEntryTests.Enter(voucher, 2, 3, "Party Supplier")
                                      ' 40 is 5 × 8, the two numbers typed into the allocation
                                      ' grid, so the credit matches the debit.
                                      VoucherEntryTests.Enter(voucher, 2, 9, "40")
                                      Press(voucher, Keys.Control Or Keys.A)
                                  End Sub)
        ' The inner join on PartyLedgerID yields no row when no party ledger was stored, and
        ' Rows(0) then throws instead of asserting.
        Dim saved As DataRow = db.Query("HomeCo", "SELECT v.PartyName, l.Name FROM Vouchers v INNER JOIN LEDGER l ON l.ID = v.PartyLedgerID WHERE v.Narration = 'Bolts bought'").Rows(0)
        ' Joining both values with "|" checks the stored party name and the linked ledger's name
        ' in one assertion: both must be the supplier.
        Assert.Equal("Party Supplier|Party Supplier", saved(0) & "|" & saved(1))
    End Sub
End Class
