' Drives the smart-list, contacts, customize and restore windows on their own company database,
' reaching controls by name and non-public bar items through Member. AnsweringYes runs an action
' that raises a confirmation box, while a timer sets every open message box's result to Yes. The
' ledger test covers a full round trip: delete from the list window, check that the table loses
' the row, then restore all and check that the key and parent match. Other tests check contact
' cards, barcode labels for ticked items, and a pivot report's quantity totals.
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Reports
Imports BELMEVEL.SmartList

''' <summary>
''' The smart-list window as the View menu opens it, on a company database made from Company.sql:
''' the ledger list with a row deleted and restored from Restore Deleted Data, and a
''' pivot report of its Reports menu.
''' </summary>
<Collection("Database")>
Public Class SmartListWindowTests
    Implements IDisposable

    Private Const Company As String = "SLWindow"
    Private Shared made As Boolean
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
        If Not made Then db.CreateCompanyDatabase(Company) : made = True
        BELMEVEL.UtilityGlobals.gCompany.Database = Company
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    Private Shared Function Member(Of T)(ByVal owner As Object, ByVal name As String) As T
        ' GetProperty returns Nothing for an unknown name, so GetValue then throws; DirectCast
        ' throws if the member is of another type.
        Return DirectCast(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(owner), T)
    End Function

    ''' <summary>Runs the action, answering Yes to the message box it shows.</summary>
    Private Shared Sub AnsweringYes(ByVal action As Action)
        Dim timer As New Timer With {.Interval = 100}
        ' Every open form whose type is named MessageBoxForm gets the Yes result, so each
        ' confirmation box the action raises is closed on the next tick.
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                       box.DialogResult = DialogResult.Yes
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Stopped in Finally, so the timer cannot answer a later box even if the action
            ' throws.
            timer.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub LedgerDeletedFromTheSmartListComesBackFromRestoreDeletedData()
        ' The parent key is stored so the restore can be checked to bring it back unchanged.
        db.ExecuteWith(Company, "INSERT INTO LEDGER (Name, ParentID) VALUES (@n, 4)", "Orion Retail")
        Dim id As Integer = CInt(db.Query(Company, "SELECT ID FROM LEDGER WHERE Name = 'Orion Retail'").Rows(0)(0))
        Using f As New frmSmartList(SmartListViews.loadView("Ledger"))
            f.Show()
            Application.DoEvents()
            Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
            Dim row = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Name Of Ledger").Value) = "Orion Retail")
            ' Making a cell current selects the row that the delete button acts on.
            grid.CurrentCell = row.Cells("Name Of Ledger")
            Dim count = grid.Rows.Count
            AnsweringYes(Sub() Member(Of DevExpress.XtraBars.BarButtonItem)(f, "bbiDelete").PerformClick())
            Assert.Equal(count - 1, grid.Rows.Count)
        End Using
        Assert.Equal(0, db.Query(Company, "SELECT ID FROM LEDGER WHERE Name = 'Orion Retail'").Rows.Count)

        Using r As New frmRestoreData
            r.Show()
            Application.DoEvents()
            Member(Of DevExpress.XtraBars.BarButtonItem)(r, "barRestoreAll").PerformClick()
        End Using
        Dim back = db.Query(Company, "SELECT ID, ParentID FROM LEDGER WHERE Name = 'Orion Retail'")
        Assert.Equal(id, CInt(back.Rows(0)("ID")))
        Assert.Equal(4, CInt(back.Rows(0)("ParentID")))
        ' Restore All leaves no rows marked Export = 1 in TRestoreMasterData.
        Assert.Equal(0, db.Query(Company, "SELECT ID FROM TRestoreMasterData WHERE Export = 1").Rows.Count)
    End Sub

    <Fact>
    Public Sub ContactsShowTheAddressesOfTheLedgers()
        db.ExecuteWith(Company, "INSERT INTO LEDGER (Name) VALUES (@n)", "Kiran Traders")
        db.ExecuteWith(Company, "INSERT INTO LedgerAddressDetail (LedgerID, Address, City) SELECT ID, @a, @c FROM LEDGER WHERE Name = 'Kiran Traders'", "12 MG Road", "Pune")
        Using f As New frmContacts
            f.Show()
            Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
            ' Cards are read through each row's bound DataRowView, so columns the grid may not
            ' show can be checked too.
            Dim card = grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) DirectCast(r.DataBoundItem, DataRowView)).Single(Function(r) CStr(r("Name")) = "Kiran Traders")
            Assert.Equal("12 MG Road", CStr(card("Address")))
            Assert.Equal("Pune", CStr(card("City")))
        End Using
    End Sub

    <Fact>
    Public Sub BarcodeLabelsArePrintedForTheTickedItems()
        db.Execute(Company, "INSERT INTO tblStockItem (Name) VALUES ('Label Pen')", "INSERT INTO tblStockItem (Name) VALUES ('Label Ink')", "INSERT INTO tblStockItem (Name) VALUES ('Label Pad')")
        Using f As New frmCustomize
            ' Any close of the form is made to report OK.
            AddHandler f.FormClosing, Sub(s, e) f.DialogResult = DialogResult.OK
            f.Show()
            Application.DoEvents()
            Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
            Dim items = grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) DirectCast(r.DataBoundItem, DataRowView).Row).ToList()
            For Each row In items.Where(Function(r) CStr(r("Name")) = "Label Pen" OrElse CStr(r("Name")) = "Label Ink")
                ' Two of the three new items are ticked; the third stays unticked and must not get
                ' a label.
                row("IsSelected") = True
            Next
            DirectCast(f.Controls.Find("btnOK", True).Single(), Button).PerformClick()
            ' The report's single band holds one control per ticked item, each ending with the
            ' item's name.
            Dim labels = f.Report.Bands.Single().Controls.Select(Function(c) c.Text).ToList()
            Assert.Equal(2, labels.Count)
            Assert.Contains(labels, Function(t) t.EndsWith("Label Pen"))
            Assert.Contains(labels, Function(t) t.EndsWith("Label Ink"))
        End Using
    End Sub

    <Fact>
    Public Sub SalesByCategoryPivotSumsTheQuantitySoldPerItem()
        db.Execute(Company, "INSERT INTO tblStockItem (Name) VALUES ('Blue Pen')", "INSERT INTO tblStockItem (Name) VALUES ('Red Pen')",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate) SELECT VoucherType_Id, 'S-1', '2026-04-12' FROM VoucherType WHERE Name = 'Sales'",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate) SELECT VoucherType_Id, 'P-1', '2026-04-12' FROM VoucherType WHERE Name = 'Purchase'")
        ' Each line gives the voucher number, item name and quantity, bound in that order to @v,
        ' @i and @q.
        For Each line In {New Object() {"S-1", "Blue Pen", 3}, New Object() {"S-1", "Blue Pen", 2}, New Object() {"S-1", "Red Pen", 1}, New Object() {"P-1", "Red Pen", 50}}
            db.ExecuteWith(Company, "INSERT INTO InventoryAllocation (VouchersID, StockItemsID, Quantity) SELECT (SELECT VouchersID FROM Vouchers WHERE VoucherNumber = @v), (SELECT ID FROM tblStockItem WHERE Name = @i), @q", line)
        Next
        Using f As New frmSmartList(SmartListViews.loadView("Ledger"))
            f.Show()
            Application.DoEvents()
            Dim reports = Member(Of DevExpress.XtraBars.BarSubItem)(f, "bsiReports")
            reports.LinksPersistInfo.Cast(Of DevExpress.XtraBars.LinkPersistInfo)().Single(Function(l) l.Item.Caption = "Sales by Category").Item.PerformClick()
            Dim pivot As DataGridView = f.Controls.OfType(Of DevExpress.XtraPivotGrid.PivotGridControl)().Single()
            Dim rows = DirectCast(pivot.DataSource, DataTable).Rows.Cast(Of DataRow)()
            ' Only the sales voucher counts: 3 + 2 = 5 for the first item and 1 for the second,
            ' while the purchase line of 50 is left out; the item sits in the first column and the
            ' sum in the last.
            Assert.Equal({"Blue Pen:5", "Red Pen:1"}, rows.Select(Function(r) CStr(r(0)) & ":" & CDec(r(r.Table.Columns.Count - 1)).ToString("0")).ToArray())
            ' Running the report retitles the window with the report's caption.
            Assert.Equal("Sales by Category", f.Text)
        End Using
    End Sub
End Class
