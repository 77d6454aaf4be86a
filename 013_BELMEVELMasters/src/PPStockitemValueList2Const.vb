''' <summary>
''' Table and column names of a stock item's value list (rates by date, purchase or sale).
''' </summary>
Public Module PPStockitemValueList2Const
    Public Const sqlTable As String = "StockItemValueList"
    Public Const ONDATE As String = "OnDate"
    Public Const RATE As String = "Rate"
    Public Const PURCHASE As String = "Purchase"
End Module
