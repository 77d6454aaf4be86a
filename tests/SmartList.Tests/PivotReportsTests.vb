' Builds one company with a customer, a sales ledger and a stock item. It enters three vouchers of
' different types, each with matching accounting and inventory lines. It then opens the smart-list
' window on the Ledger view and clicks every item of its Reports menu in turn. After each click it
' reads the form's single pivot grid and records the caption when the pivot has no data source or
' no rows. Only two named captions may end up empty.
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Reports
Imports BELMEVEL.SmartList

''' <summary>
''' Every pivot of the smart-list window's Reports menu opens, and those of the kinds of
''' vouchers entered (a sale with stock lines, a sales order, a purchase order) show their figures.
''' </summary>
<Collection("Database")>
Public Class PivotReportsTests
    Inherits OwnCompanyTests

    Public Sub New(ByVal db As SqlServerFixture)
        MyBase.New(db, "SLPivots")
    End Sub

    <Fact>
    Public Sub EveryPivotOpensWithTheFiguresOfTheVouchers()
        ' Each INSERT ... SELECT finds its group by name and adds nothing if that group is absent.
        ' The item's Parentgroupid is the literal 1.
        db.Execute(Company, "INSERT INTO LEDGER (Name, ParentID) SELECT 'Orion Retail', GroupID FROM [Group] WHERE Name = 'Sundry Debtors'",
                   "INSERT INTO LEDGER (Name, ParentID) SELECT 'Sales Account', GroupID FROM [Group] WHERE Name = 'Sales Accounts'",
                   "INSERT INTO tblStockItem (Name, Parentgroupid) VALUES ('Blue Pen', 1)")
        ' Each pair is a voucher number and a voucher-type name. ExecuteWith binds values to the @
        ' names in order of first appearance, so @n takes v(0) and @t takes v(1).
        For Each v In {New Object() {"S-1", "Sales"}, New Object() {"SO-1", "Sales Order"}, New Object() {"PO-1", "Purchase Order"}}
            db.ExecuteWith(Company, "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate, PartyLedgerID, Amount) SELECT VoucherType_Id, @n, '2026-04-12', (SELECT ID FROM LEDGER WHERE Name = 'Orion Retail'), 150 FROM VoucherType WHERE Name = @t", v)
            ' The two allocation lines balance: 150 to the party marked DeemedPositive = 1, and
            ' 150 to Sales Account marked 0.
            db.ExecuteWith(Company, "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount, DeemedPositive) SELECT VouchersID, 1, PartyLedgerID, 150, 1 FROM Vouchers WHERE VoucherNumber = @n", v(0))
            db.ExecuteWith(Company, "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount, DeemedPositive) SELECT VouchersID, 2, (SELECT ID FROM LEDGER WHERE Name = 'Sales Account'), 150, 0 FROM Vouchers WHERE VoucherNumber = @n", v(0))
            db.ExecuteWith(Company, "INSERT INTO InventoryAllocation (VouchersID, LedgerID, StockItemsID, Quantity, Rate, Amount) SELECT VouchersID, (SELECT ID FROM LEDGER WHERE Name = 'Sales Account'), 1, 10, 15, 150 FROM Vouchers WHERE VoucherNumber = @n", v(0))
        Next
        Using f As New frmSmartList(SmartListViews.loadView("Ledger"))
            f.Show()
            Application.DoEvents()
            Dim reports = DirectCast(f.GetType().GetProperty("bsiReports", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), DevExpress.XtraBars.BarSubItem)
            Dim empty As New List(Of String)
            For Each link As DevExpress.XtraBars.LinkPersistInfo In reports.LinksPersistInfo
                link.Item.PerformClick()
                ' Single expects each report to replace any earlier pivot rather than add a second
                ' one.
                Dim pivot = f.Controls.OfType(Of DevExpress.XtraPivotGrid.PivotGridControl)().Single()
                If pivot.DataSource Is Nothing OrElse DirectCast(pivot.DataSource, DataTable).Rows.Count = 0 Then empty.Add(link.Item.Caption)
            Next
            ' Price Analysis keeps no data; POS Payment lists foreign-currency tenders only.
            Assert.Equal({"POS Payment", "Price Analysis"}, empty.OrderBy(Function(c) c).ToArray())
        End Using
    End Sub
End Class
