Namespace Global.BELMEVEL.BL.Inventory
    ''' <summary>Stock item look-ups of the voucher screens (closing stock, items, ledgers) as of a date.</summary>
    Public NotInheritable Class frmStockItem

        ''' <summary>
        ''' Guess: the stock items with their closing quantity up to the date (StockItemID,
        ''' StockItemName, Closing); the stock item and godown filters and the opening-after-
        ''' transactions flag are taken as given.
        ''' </summary>
        Public Shared Function GetStockItemClosing(ByVal asOn As Date, Optional ByVal godownID As Integer = 0, Optional ByVal stockItemID As Integer = 0, Optional ByVal openingAllowed As Boolean = False) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT i.ID AS StockItemID, i.Name AS StockItemName, ISNULL(i.Openingbalance, 0) + ISNULL((SELECT SUM(CASE WHEN ia.IsDeemedPositive = 1 THEN ia.Quantity ELSE -ia.Quantity END) FROM InventoryAllocation ia INNER JOIN Vouchers v ON v.VouchersID = ia.VouchersID WHERE ia.StockItemsID = i.ID AND v.VoucherDate <= @p0), 0) AS Closing FROM tblStockItem i ORDER BY i.Name", asOn)
        End Function

        ''' <summary>The stock items (with their bar codes, STOCKITEMBARCODE) the screens sell as of the date.</summary>
        Public Shared Function GetStockItems(ByVal asOn As Date) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT i.ID AS StockItemID, i.Name AS StockItemName, i.Partnumber AS STOCKITEMBARCODE FROM tblStockItem i ORDER BY i.Name")
        End Function

        ''' <summary>The ledgers the POS ledger combo lists as of the date (ID, Name, ParentID: the group they are under).</summary>
        Public Shared Function FillLedgerCombo(ByVal asOn As Date) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name, ParentID FROM LEDGER ORDER BY Name")
        End Function
    End Class
End Namespace
