' Drives three payment-style windows opened from the vouchers gallery: commission journal, quick
' payments and additional cost of purchase. Each test seeds ledgers, and where needed a voucher to
' settle, directly in the HomeCo database. It fills the window through its named controls and
' grid, saves, and reads the booked lines with AccountingLines. Each test then opens a new
' instance of the window on the saved VouchersID to check that it reloads. WithMain closes every
' modal dialog, so results are checked in the database and the reopened form, not in messages.
' Grid and RowOf locate a voucher's row by the reference shown in column 5.
Imports System.Data
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The commission journal, quick payments and additional cost of purchase windows (012), opened from the vouchers gallery (Alt+T).</summary>
<Collection("Company")>
Public Class PaymentVoucherWindowsTests
    ''' <summary>
    ''' Shared with the whole Company collection; tests pick out their own vouchers by reference or
    ''' narration.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Runs test with the company open in the main window; a modal dialog is closed at once.</summary>
    Private Sub WithMain(ByVal test As Action(Of MDIMain))
        ' Closing each dialog at once also dismisses any confirmation raised by Save, so saving
        ' never blocks the test.
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(test))
    End Sub

    ''' <summary>The lines of the vouchers matching where: kind, ledger, amount, Dr (True) / Cr.</summary>
    Private Function AccountingLines(ByVal where As String) As String()
        ' The where text is placed into the query as it stands. Ordering by
        ' AccountingAllocationsID gives the lines in the order they were stored. Each line reads
        ' like 'Payment City Bank 300.00 False': entity type, ledger, amount to two places, and
        ' True for debit.
        Return db.Query("HomeCo", "SELECT v.EntityType, l.Name, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE " & where & " ORDER BY a.AccountingAllocationsID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2:0.00} {3}", r(0), r(1), CDec(r(2)), CBool(r(3)))).ToArray()
    End Function

    Private Shared Function Grid(ByVal f As Form) As GridExtensions.DataEntryGrid
        ' Single throws if the form holds no control named grd, or several.
        Return CType(f.Controls.Find("grd", True).Single(), GridExtensions.DataEntryGrid)
    End Function

    ''' <summary>The grid's row whose column col reads text.</summary>
    Private Shared Function RowOf(ByVal f As Form, ByVal col As Integer, ByVal text As String) As Integer
        Dim g As GridExtensions.DataEntryGrid = Grid(f)
        ' Grid rows run from 1 to RowCount. Single throws if no row, or more than one row, reads
        ' text in that column, so the reference must be unique in the grid.
        Return Enumerable.Range(1, g.RowCount).Single(Function(r) g(r, col).Text = text)
    End Function

    <Fact>
    Public Sub ACommissionJournalBooksTheAgentsCommissionOnASalesVoucherAndReopens()
        ' The sales voucher is inserted directly with reference S-901 and amount 1000, so the
        ' commission grid has a bill to charge against.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Agent Ravi', 160)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Commission Paid', 280)",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, PartyName, VoucherNumber, Amount) VALUES (5, '2027-06-02', 'SalesVoucher', 'Buyer Co', 'S-901', 1000)")
        WithMain(Sub(main)
                     Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Commission Journal")
                     CType(Field(f, "cboAgentName"), ComboBox).Text = "Agent Ravi"
                     CType(Field(f, "cboExpenseLedger"), ComboBox).Text = "Commission Paid"
                     f.Controls.Find("txtReferenceNo", True).Single().Text = "COM-3"
                     ' Column 5 holds the sales voucher's reference; column 7 of that row takes
                     ' the commission, 50.
                     Dim row As Integer = RowOf(f, 5, "S-901")
                     OtherVoucherWindowsTests.Enter(f, "grd", row, 7, "50")
                     CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()

                     ' One 50 commission gives two lines: the expense ledger is debited (True) and
                     ' the agent credited (False).
                     Assert.Equal(New String() {"CommissionJournal Commission Paid 50.00 True", "CommissionJournal Agent Ravi 50.00 False"}, AccountingLines("v.Reference = 'COM-3'"))
                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'COM-3'").Rows(0)(0))
                     ' The reference was typed by the test, while the voucher number is assigned
                     ' by the window on saving; the test requires it to be numeric.
                     Assert.True(IsNumeric(db.Query("HomeCo", "SELECT VoucherNumber FROM Vouchers WHERE Reference = 'COM-3'").Rows(0)(0)))
                     ' This window takes the voucher id in its constructor; Show raises Load
                     ' before the fields are read.
                     Using reopened As New BELMEVEL.Transaction.frmCommissionJournal(id)
                         reopened.Show()
                         Assert.Equal("Agent Ravi Commission Paid", reopened.Controls.Find("cboAgentName", True).Single().Text & " " & reopened.Controls.Find("cboExpenseLedger", True).Single().Text)
                         Assert.Equal("50.00", Grid(reopened)(RowOf(reopened, 5, "S-901"), 7).Text)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub AQuickPaymentPaysThePartysPurchaseBillFromABankAndReopens()
        ' INSERT … SELECT sets PartyLedgerID to the supplier's ledger ID, so the 800 bill belongs
        ' to that party.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Steel Supplier', 160)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('City Bank', 220)",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, PartyName, PartyLedgerID, VoucherNumber, Amount) SELECT 6, '2027-06-02', 'PurchaseVoucher', 'Steel Supplier', ID, 'P-77', 800 FROM LEDGER WHERE Name = 'Steel Supplier'")
        WithMain(Sub(main)
                     Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Quick Payments")
                     CType(Field(f, "cboPaymentAccount"), ComboBox).Text = "City Bank"
                     CType(Field(f, "cboPartyAccount"), ComboBox).Text = "Steel Supplier"
                     Dim row As Integer = RowOf(f, 5, "P-77")
                     ' Column 6 shows what is due on the bill before any payment: the full 800.
                     ' CDec makes the check independent of how the grid formats the number.
                     Assert.Equal("800.00", CDec(Grid(f)(row, 6).Text).ToString("0.00"))
                     f.Controls.Find("meNarration", True).Single().Text = "Part of P-77"
                     ' Column 7 pays 300 of the 800.
                     OtherVoucherWindowsTests.Enter(f, "grd", row, 7, "300")
                     CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()

                     ' The party is debited and the bank credited 300.
                     Assert.Equal(New String() {"Payment Steel Supplier 300.00 True", "Payment City Bank 300.00 False"}, AccountingLines("v.Narration = 'Part of P-77'"))
                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Part of P-77'").Rows(0)(0))
                     ' Unlike the commission journal, this window takes a name string and is given
                     ' the voucher through its VouchersID property.
                     Using reopened As New BELMEVEL.Transaction.frmQuickPayments("frmQuickPayments") With {.VouchersID = id}
                         reopened.Show()
                         Assert.Equal("City Bank Steel Supplier", reopened.Controls.Find("cboPaymentAccount", True).Single().Text & " " & reopened.Controls.Find("cboPartyAccount", True).Single().Text)
                         Assert.Equal("300.00", Grid(reopened)(RowOf(reopened, 5, "P-77"), 7).Text)
                     End Using
                     ' A new payment sees what is still due on the bill.
                     CType(Field(f, "cboPartyAccount"), ComboBox).Text = "Steel Supplier"
                     ' 800 due less the 300 just paid leaves 500. Setting the party again on the
                     ' first window makes it list the bill afresh.
                     Assert.Equal("500.00", CDec(Grid(f)(RowOf(f, 5, "P-77"), 6).Text).ToString("0.00"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AnAdditionalCostOfPurchaseIsPaidToItsLedgersAndReopens()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Freight Inward', 260)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Loading Charges', 260)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Cash Box', 210)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Carrier Ltd', 160)")
        WithMain(Sub(main)
                     Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Additional Cost of Purchase")
                     ' The shown number and the expected one are both read before Save, so they
                     ' describe the number this voucher is about to take.
                     Dim shown As String = f.Controls.Find("txtVoucherNo", True).Single().Text
                     Dim expected As String = BELMEVEL.NumberingVoucher.GetNewVoucherNumber(Date.Today, 1)
                     CType(Field(f, "cboPaymentAccount"), ComboBox).Text = "Cash Box"
                     CType(Field(f, "cboPartyAccount"), ComboBox).Text = "Carrier Ltd"
                     f.Controls.Find("meNarration", True).Single().Text = "Costs of lot 4"
                     ' Each grid row pairs a ledger in column 1 with an amount in column 2.
                     OtherVoucherWindowsTests.Enter(f, "grd", 1, 1, "Freight Inward")
                     OtherVoucherWindowsTests.Enter(f, "grd", 1, 2, "120")
                     OtherVoucherWindowsTests.Enter(f, "grd", 2, 1, "Loading Charges")
                     OtherVoucherWindowsTests.Enter(f, "grd", 2, 2, "30")
                     CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()

                     ' Both cost ledgers are debited, and the cash ledger is credited their sum,
                     ' 120 + 30 = 150. The carrier gets no line of its own.
                     Assert.Equal(New String() {"Payment Freight Inward 120.00 True", "Payment Loading Charges 30.00 True", "Payment Cash Box 150.00 False"}, AccountingLines("v.Narration = 'Costs of lot 4'"))
                     Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Costs of lot 4'").Rows(0)(0))
                     ' The carrier is kept only as the voucher's PartyName.
                     Assert.Equal("Carrier Ltd", CStr(db.Query("HomeCo", "SELECT PartyName FROM Vouchers WHERE VouchersID = " & id).Rows(0)(0)))
                     ' Numbered as the payments are (the type's numbering), as its number box showed.
                     Assert.Equal(expected, shown)
                     ' The stored number must equal the one the box showed before saving.
                     Assert.Equal(shown, CStr(db.Query("HomeCo", "SELECT VoucherNumber FROM Vouchers WHERE VouchersID = " & id).Rows(0)(0)))
                     ' As with quick payments, the voucher is given through VouchersID.
                     Using reopened As New BELMEVEL.Transaction.frmAdditionalCostOfPurchase("frmAdditionalCostOfPurchase") With {.VouchersID = id}
                         reopened.Show()
                         Assert.Equal("Cash Box", reopened.Controls.Find("cboPaymentAccount", True).Single().Text)
                         ' Each row is column 1 and column 2 joined by a bar, so both ledgers come
                         ' back with their amounts.
                         Assert.Equal(New String() {"Freight Inward|120.00", "Loading Charges|30.00"}, OtherVoucherWindowsTests.Rows(reopened, "grd", 1, 1, 2))
                     End Using
                 End Sub)
    End Sub
End Class
