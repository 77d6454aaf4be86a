' Enters a voucher with one allocation line and deletes it through the All Vouchers list while a
' company instance is registered, then restores it from the restore window. The window must list
' the voucher unticked. After ticking Export and pressing Restore, the voucher row exists again
' and reselecting the restore type leaves the grid empty.
Imports System.Windows.Forms
Imports BELMEVEL.SmartList

''' <summary>
''' Restore Deleted Data: a deleted voucher is listed with its Export box unticked, and ticked
''' once, Restore puts it back and it leaves the list.
''' </summary>
<Collection("Database")>
Public Class RestoreUntickedRowsTests
    Inherits OwnCompanyTests

    Public Sub New(ByVal db As SqlServerFixture)
        MyBase.New(db, "SLUnticked")
    End Sub

    <Fact>
    Public Sub ADeletedVoucherIsListedUntickedAndRestoresWhenTicked()
        db.Execute(Company, "INSERT INTO LEDGER (Name) VALUES ('Old Courier')")
        db.ExecuteWith(Company, "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate, Amount) VALUES (1, @n, '2026-12-14', 60)", "J-60")
        ' MAX picks the most recent voucher and ledger IDs, taken here as the J-60 voucher and Old
        ' Courier; ExecuteWith binds nothing since the SQL holds no @ names.
        db.ExecuteWith(Company, "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount) SELECT MAX(VouchersID), 1, (SELECT MAX(ID) FROM LEDGER), 60 FROM Vouchers")
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany(Company, True)
        BELMEVEL.Singleton.BELMEVELInstance = New BELMEVEL.TPlusPlusInstance(companies)
        ' The company instance is registered only around the delete and is cleared in Finally, so
        ' later tests see no instance even when the delete throws.
        Try
            Dim list As New AllVouchers
            list.DeleteSelectedItem(list.DataTable.Rows.Cast(Of DataRow)().First(Function(r) Convert.ToString(r("Voucher No")) = "J-60"))
        Finally
            BELMEVEL.Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
        Dim member = Function(f As Form, name As String) f.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f)

        Using r As New frmRestoreData
            r.Show()
            Application.DoEvents()
            ' Restore type index 1 shows the deleted vouchers. Setting it again after Restore
            ' reloads the list, which should then be empty.
            CType(member(r, "cmbRestoreType"), ComboBox).SelectedIndex = 1
            Dim grid As DataGridView = r.Controls.Find("grd", True).OfType(Of DataGridView)().Single()
            Dim cell As DataGridViewCell = grid.Rows(0).Cells("Export")
            Assert.False(CBool(cell.Value))

            ' The user ticks the box, then Restore.
            grid.CurrentCell = cell
            cell.Value = True
            CType(member(r, "barRestore"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            Assert.Equal(1, db.Query(Company, "SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'J-60'").Rows.Count)
            CType(member(r, "cmbRestoreType"), ComboBox).SelectedIndex = 1
            Assert.Equal(0, grid.Rows.Count)
        End Using
    End Sub
End Class
