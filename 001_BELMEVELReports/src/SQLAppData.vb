''' <summary>
''' The lists of the stock query dialog: account names and the stock items used in the
''' application, all of them or those used with one account (or stock item); the callers add
''' " WHERE ac.iDisplayName=..." or " WHERE sti.sDisplayName=..." to the _For queries.
''' </summary>
Public Module SQLAppData
    Public Const gSQLLoadAccountNames As String = "SELECT ac.iDisplayName FROM (SELECT ID, Name AS iDisplayName FROM LEDGER) ac ORDER BY ac.iDisplayName"
    Public Const gSQL_LoadStockItemNames As String = "SELECT sti.sDisplayName FROM (SELECT ID, Name AS sDisplayName FROM tblStockItem) sti ORDER BY sti.sDisplayName"
    Public Const gSQL_LoadStockItemNames_ForAcc As String = "SELECT DISTINCT sti.sDisplayName FROM StockVoucherLines aa INNER JOIN (SELECT ID, Name AS sDisplayName FROM tblStockItem) sti ON sti.ID = aa.StockItemsID INNER JOIN (SELECT ID, Name AS iDisplayName FROM LEDGER) ac ON ac.ID = aa.PartyLedgerID"
    Public Const gSQLLoadAccountNames_ForStkI As String = "SELECT DISTINCT ac.iDisplayName FROM StockVoucherLines aa INNER JOIN (SELECT ID, Name AS sDisplayName FROM tblStockItem) sti ON sti.ID = aa.StockItemsID INNER JOIN (SELECT ID, Name AS iDisplayName FROM LEDGER) ac ON ac.ID = aa.PartyLedgerID"
End Module
