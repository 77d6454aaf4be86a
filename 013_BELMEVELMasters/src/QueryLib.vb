''' <summary>Tables the master views' queries read (StockCategoryView reads LEDGER).</summary>
Public Module QueryLib
    Public Const SQL_TABLE_LEDGER As String = "LEDGER"
End Module
