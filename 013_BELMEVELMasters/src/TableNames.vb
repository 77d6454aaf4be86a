''' <summary>Company tables of the masters whose views name them (names as eHierarchy maps them).</summary>
Public Module TableNames
    Public Const cTableName_StockGroup As String = "tblStockGroup"
    Public Const cTableName_UnitOfMeasure As String = "tblUnitOfMeasurements"
End Module
