' Fills in the commission journal from the vouchers gallery against HomeCo. One test saves a
' journal against a sales voucher and reopens it from the voucher list. The other saves with no
' amount and expects it to be refused. Ledgers and the sales voucher are inserted first, and modal
' messages are closed through Answering. A saved journal is found again by its reference.
Imports System.Data

''' <summary>The commission journal (012 frmCommissionJournal) as a user fills it in from the vouchers gallery (Alt+T).</summary>
<Collection("Company")>
Public Class CommissionJournalTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheAgentBoxKeepsTheFocusWhenTheScreenRepaintsAndTheSavedJournalReopensFromTheVoucherList()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Agent Mohan', 160)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Commission Out', 280)",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, PartyName, VoucherNumber, Amount) VALUES (5, '2027-06-03', 'SalesVoucher', 'Buyer Two', 'S-905', 2000)")
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(
            Sub(main)
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Commission Journal")
                Dim agent As ComboBox = CType(Field(f, "cboAgentName"), ComboBox)
                ' Messages are pumped before and after the repaint, so the focus check sees the
                ' state after the queued painting.
                Application.DoEvents()
                agent.Focus()
                f.Refresh()
                Application.DoEvents()
                Assert.True(agent.Focused)
                agent.Text = "Agent Mohan"
                CType(Field(f, "cboExpenseLedger"), ComboBox).Text = "Commission Out"
                f.Controls.Find("txtReferenceNo", True).Single().Text = "COM-9"
                Dim grd As GridExtensions.DataEntryGrid = CType(f.Controls.Find("grd", True).Single(), GridExtensions.DataEntryGrid)
                ' Single fails if the inserted sales voucher is missing from the grid or listed
                ' twice; the amount goes into that row's column 7.
                OtherVoucherWindowsTests.Enter(f, "grd", Enumerable.Range(1, grd.RowCount).Single(Function(r) grd(r, 5).Text = "S-905"), 7, "75")
                CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()

                Dim id As Integer = CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'COM-9'").Rows(0)(0))
                OtherVoucherWindowsTests.DrillDown(main, id)
                ' The newest frmCommissionJournal that is not the window just filled, so the check
                ' reads only what was loaded back from the database.
                Dim reopened As Form = main.MdiChildren.Last(Function(c) c.GetType().Name = "frmCommissionJournal" AndAlso c IsNot f)
                Assert.Equal("Agent Mohan Commission Out COM-9", reopened.Controls.Find("cboAgentName", True).Single().Text & " " & reopened.Controls.Find("cboExpenseLedger", True).Single().Text & " " & reopened.Controls.Find("txtReferenceNo", True).Single().Text)
            End Sub))
        ' Removes both the sales voucher and the saved journal by number and reference.
        db.Execute("HomeCo", "DELETE FROM Vouchers WHERE VoucherNumber = 'S-905' OR Reference = 'COM-9'")
    End Sub

    <Fact>
    Public Sub AJournalWithNoAmountToPayIsRefusedWithTheErrorsText()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Agent Noor', 160)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Commission Nil', 280)")
        ' The text of each dialog that opens is collected as the dialog is closed, and the save's
        ' refusal is looked for among them.
        Dim seen As List(Of String) = VoucherJobsTests.Answering(Sub(box) box.Close(), Sub() ScreenDriving.WithMain(
            Sub(main)
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Commission Journal")
                CType(Field(f, "cboAgentName"), ComboBox).Text = "Agent Noor"
                CType(Field(f, "cboExpenseLedger"), ComboBox).Text = "Commission Nil"
                f.Controls.Find("txtReferenceNo", True).Single().Text = "COM-NIL"
                CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
            End Sub))
        Assert.Contains("Every line of the entry needs an amount.", seen)
        Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Reference = 'COM-NIL'").Rows.Count)
    End Sub
End Class
