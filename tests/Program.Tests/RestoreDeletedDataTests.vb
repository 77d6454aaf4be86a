' Deletes a ledger from the ledger master screen and a receipt voucher from the voucher window. It
' then runs Restore All in the restore window and checks that the same rows come back. RestoreAll
' opens that window through the main window's restore button, picks a restore type by its combo
' index and restores everything. Every confirmation raised while saving or deleting is answered
' Yes by a timer.
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' Tools > Restore Deleted Data (011 frmRestoreData) brings back a ledger deleted on the ledger
''' screen and a voucher deleted from the voucher window, on the company database HomeCo.
''' </summary>
<Collection("Company")>
Public Class RestoreDeletedDataTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Tools > Restore Deleted Data, on the restore type of that index, Restore All.</summary>
    Private Shared Sub RestoreAll(ByVal main As MDIMain, ByVal type As Integer)
        ' The restore window opens as an MDI child; Last picks the newest one if more than one is
        ' open.
        CType(Field(main, "bbiRestore"), DevExpress.XtraBars.BarButtonItem).PerformClick()
        Dim restore As Form = main.MdiChildren.Last(Function(f) f.GetType().Name = "frmRestoreData")
        ' The index selects what is restored: these tests use 0 for the ledger and 1 for the
        ' voucher.
        CType(Field(restore, "cmbRestoreType"), ComboBox).SelectedIndex = type
        CType(Field(restore, "barRestoreAll"), DevExpress.XtraBars.BarButtonItem).PerformClick()
        ' Closing the window here keeps it out of the next RestoreAll lookup.
        restore.Close()
    End Sub

    <Fact>
    Public Sub ALedgerDeletedOnTheLedgerScreenComesBack()
        ' A function rather than a table, so each call queries the database again and reflects the
        ' latest step.
        Dim named As Func(Of DataTable) = Function() db.Query("HomeCo", "SELECT ID, ParentID FROM LEDGER WHERE Name = 'Kept Traders'")
        WithMain(Sub(main)
                     Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Accounts.Ledger)
                     Dim ledger As Form = main.MdiChildren.Last(Function(f) f.GetType() Is BELMEVEL.Masters.MasterFactory.GetFormType(WID.Masters.Accounts.Ledger))
                     CType(Field(ledger, "txtName"), Control).Text = "Kept Traders"
                     ' Index 0 takes the first group in the list, so the ledger can be saved
                     ' without picking one by name.
                     CType(Field(ledger, "cmbGroups"), ComboBox).SelectedIndex = 0
                     ' Ctrl+A saves the ledger, and the timer answers Yes to any question raised
                     ' meanwhile.
                     Answering(Sub(q) q.DialogResult = DialogResult.Yes, Sub() Press(ledger, Keys.Control Or Keys.A))
                     ' The ID is kept so the restore can be shown to bring back the same row
                     ' rather than insert a new one.
                     Dim id As Object = named().Rows(0)("ID")
                     ' Alt+D deletes the ledger, again confirmed with Yes.
                     Answering(Sub(q) q.DialogResult = DialogResult.Yes, Sub() Press(ledger, Keys.Alt Or Keys.D))
                     Assert.Equal(0, named().Rows.Count)

                     RestoreAll(main, 0)
                     ' Single also proves that the restore did not leave two ledgers of that name.
                     Assert.Equal(id, named().Rows.Cast(Of DataRow)().Single()("ID"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AVoucherDeletedFromTheVoucherWindowComesBackWithItsLines()
        ' ParentID 210 places the cash ledger under an existing group so it can take the receipt's
        ' second line.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Tenant K')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Cash K', 210)")
        ' Each row pairs the voucher ID with one allocation amount, so the restored lines can be
        ' compared with the saved ones one to one.
        Const lines As String = "SELECT v.VouchersID, a.Amount FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID WHERE v.Narration = 'Kept receipt'"
        Dim before As DataTable = Nothing
        WithMain(Sub(main)
                     Dim entry As Form = VoucherEntryTests.OpenVoucher(main, "Receipt")
                     entry.Controls.Find("txt_Narration", True).Single().Text = "Kept receipt"
                     ' Row 1 takes the tenant ledger with 90 in column 9, and row 2 the cash
                     ' ledger with 90 in column 8, so the two sides balance at 90.
                     VoucherEntryTests.Enter(entry, 1, 3, "Tenant K")
                     VoucherEntryTests.Enter(entry, 1, 9, "90")
                     VoucherEntryTests.Enter(entry, 2, 3, "Cash K")
                     VoucherEntryTests.Enter(entry, 2, 8, "90")
                     Press(entry, Keys.Control Or Keys.A)
                     ' The lines are captured after the save and before the delete, as the
                     ' reference for the restore.
                     before = db.Query("HomeCo", lines)
                     ' The saved voucher row is opened straight in the voucher window, so the
                     ' delete runs from that window.
                     Dim voucher As New BELMEVEL.Transaction.frmVouchers(db.Query("HomeCo", "SELECT * FROM Vouchers WHERE Narration = 'Kept receipt'").Rows(0))
                     voucher.MdiParent = main
                     voucher.Show()
                     Answering(Sub(q) q.DialogResult = DialogResult.Yes, Sub() CType(Field(voucher, "btnDelete"), Button).PerformClick())
                     ' The join must return nothing, proving the voucher and its allocation lines
                     ' are both gone.
                     Assert.Equal(0, db.Query("HomeCo", lines).Rows.Count)

                     RestoreAll(main, 1)
                 End Sub)
        ' Compared after the main window is disposed. Amounts go through CDec so stored numeric
        ' formatting cannot differ, and the same voucher IDs show the voucher came back as itself.
        Assert.Equal(before.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & ":" & CDec(r(1))), db.Query("HomeCo", lines).Rows.Cast(Of DataRow)().Select(Function(r) r(0) & ":" & CDec(r(1))))
    End Sub
End Class
