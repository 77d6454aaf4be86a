''' <summary>Company tables of the masters whose views name them (names as eHierarchy maps them).</summary>
Public Module TableNames
    Public Const cTableName_StockGroup As String = "tblStockGroup"
    Public Const cTableName_UnitOfMeasure As String = "tblUnitOfMeasurements"
    Public Const cTableName_TypeOfItem As String = "tblTypeOfItem"
    ''' <summary>The key column of the type-of-item table (TypeOfItemView passes it as its key).</summary>
    Public Const cTableAliases_TypeOfItem As String = "ID"
End Module
