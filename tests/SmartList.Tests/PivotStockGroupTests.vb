' Sells two stock items on one Sales voucher, one with Parentgroupid 1 and one under the group
' named Finished Product. It then asks both sales pivots for their data and expects each item
' paired with its group's name.
Imports BELMEVEL.SmartList

''' <summary>
''' Sales by Category and Sales by Product And User show each sold item's stock group (the
''' stock item's Under: Parentgroupid, Primary when none).
''' </summary>
<Collection("Database")>
Public Class PivotStockGroupTests
    Inherits OwnCompanyTests

    Public Sub New(ByVal db As SqlServerFixture)
        MyBase.New(db, "SLPivotGroups")
    End Sub

    <Fact>
    Public Sub TheSalesPivotsShowTheItemsStockGroups()
        ' Blue Pen sits under group ID 1, which should read as Primary. Ink Bottle takes the ID of
        ' the group named Finished Product.
        db.Execute(Company, "INSERT INTO LEDGER (Name) VALUES ('Orion Retail')",
                   "INSERT INTO tblStockItem (Name, Parentgroupid) VALUES ('Blue Pen', 1)",
                   "INSERT INTO tblStockItem (Name, Parentgroupid) SELECT 'Ink Bottle', StockGroupID FROM StockGroup WHERE Name = 'Finished Product'",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate, PartyLedgerID, Amount) SELECT VoucherType_Id, 'S-1', '2026-12-15', (SELECT ID FROM LEDGER WHERE Name = 'Orion Retail'), 270 FROM VoucherType WHERE Name = 'Sales'",
                   "INSERT INTO InventoryAllocation (VouchersID, StockItemsID, Quantity, Rate, Amount) SELECT VouchersID, (SELECT ID FROM tblStockItem WHERE Name = 'Blue Pen'), 10, 15, 150 FROM Vouchers WHERE VoucherNumber = 'S-1'",
                   "INSERT INTO InventoryAllocation (VouchersID, StockItemsID, Quantity, Rate, Amount) SELECT VouchersID, (SELECT ID FROM tblStockItem WHERE Name = 'Ink Bottle'), 4, 30, 120 FROM Vouchers WHERE VoucherNumber = 'S-1'")
        For Each pivot As BELMEVEL.Reports.IPivotReport In {New SalesByProduct(), New SalesByProductAndUser()}
            ' Convert.ToString turns a DBNull group name into an empty string, so an item without
            ' a group would read "Blue Pen:" and fail the match.
            Assert.Equal({"Blue Pen:Primary", "Ink Bottle:Finished Product"},
                         pivot.GetData("").Rows.Cast(Of DataRow)().Select(Function(r) r("Stock_Item_Name") & ":" & Convert.ToString(r("Stock_Group_Name"))).OrderBy(Function(s) s).ToArray())
        Next
    End Sub
End Class
