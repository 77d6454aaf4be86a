' Checks the main window's repair command. It must delete a sale whose item line has no quantity
' and report it, and it must list two identical payments. The incomplete sale is written straight
' into the database, while the payments are saved twice through the voucher window. The repair bar
' item is clicked while every message box is answered. The captured message texts are then
' compared with the numbers the two payments were saved under.
Imports System.Data
Imports BELMEVEL

''' <summary>Tools > Repair Active Company: 007's look-ups of incomplete entries and of payments entered twice.</summary>
<Collection("Company")>
Public Class VoucherRepairTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub RepairDeletesTheEntriesLeftIncompleteAndListsThePaymentsEnteredTwice()
        ' A sale whose item line has neither a quantity nor a batch line (no screen leaves one so).
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Repair Rent')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Repair Cash', 210)",
                   "INSERT INTO Vouchers (EntityType, VoucherTypesID, VoucherNumber, VoucherDate, Narration, Amount) VALUES ('SalesVoucher', 5, 'S-90', '2026-11-02', 'Incomplete sale', 80)",
                   "INSERT INTO InventoryAllocation (VouchersID, LedgerID, ID, StockItemsID, Quantity) SELECT VouchersID, 0, 1, 0, 0 FROM Vouchers WHERE Narration = 'Incomplete sale'")
        ' Receives the list Answering returns, read below as the message texts shown during
        ' repair.
        Dim seen As List(Of String) = Nothing
        VoucherJobsTests.WithMain(Sub(main)
                                      ' Same date, ledgers and amount both times, so the two
                                      ' payments duplicate each other.
                                      For i As Integer = 1 To 2
                                          Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, "Payment")
                                          voucher.Controls.Find("DTP_VoucherDate", True).Single().Text = "03/11/2026"
                                          VoucherEntryTests.Enter(voucher, 1, 3, "Repair Rent")
                                          VoucherEntryTests.Enter(voucher, 1, 8, "650")
                                          VoucherEntryTests.Enter(voucher, 2, 3, "Repair Cash")
                                          VoucherEntryTests.Enter(voucher, 2, 9, "650")
                                          ' Ctrl+A saves the payment; closing afterwards lets the
                                          ' next pass open a fresh voucher window.
                                          Press(voucher, Keys.Control Or Keys.A)
                                          voucher.Close()
                                      Next
                                      ' Boxes offering Yes get Yes and the rest get OK; Replace
                                      ' drops the mnemonic "&" so "&Yes" also matches.
                                      seen = VoucherJobsTests.Answering(Sub(box) VoucherJobsTests.Click(box, If(box.Controls.OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Yes"), "Yes", "OK")),
                                                                        Sub() CType(Field(main, "bbiRepairActiveCompany"), DevExpress.XtraBars.BarItem).PerformClick())
                                  End Sub)
        ' Ordered by VouchersID, so saved(0) is the payment saved first, as the message lists
        ' them.
        Dim saved As String() = db.Query("HomeCo", "SELECT VoucherNumber FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE l.Name = 'Repair Rent' ORDER BY v.VouchersID").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
        ' Exactly two messages: incomplete entries first, then the duplicate payments.
        Assert.Equal(2, seen.Count)
        Assert.StartsWith("Entries left incomplete: vouchers ", seen(0))
        Assert.Contains(String.Format("{0} and {1} (650.00, 03-Nov-2026)", saved(0), saved(1)), seen(1))
        ' The incomplete sale must be gone from Vouchers after the repair.
        Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Incomplete sale'").Rows.Count)
    End Sub
End Class
