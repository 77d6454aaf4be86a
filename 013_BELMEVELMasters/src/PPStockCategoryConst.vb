''' <summary>
''' Table and column names of the stock category records (the StockCategory view and entity).
''' </summary>
Public Module PPStockCategoryConst
    Public Const sqlTable As String = "StockCategory"
    ''' <summary>The key column the view is bound with.</summary>
    Public Const NAMESPACEPREFIX As String = "StockCategoryID"
    Public Const GUID As String = "GUID"
    Public Const ALTERID As String = "AlterID"
    Public Const CATEGORYNAME As String = "StockCategoryName"
    Public Const PARENTCATEGORY As String = "ParentStockCategoryID"
End Module
