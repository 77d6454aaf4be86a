''' <summary>
''' This class consists names for system defined tables
''' </summary>
''' <remarks></remarks>
Public Class DBTables

    Public Const Ledger As String = "Ledger"
    Public Const CostCategory As String = "CostCategory"
    Public Const CostCentre As String = "CostCentre"
    ''' <summary>
    ''' The member name is plural but the value is "StockCategory". Only the value names the table.
    ''' </summary>
    Public Const StockCategories As String = "StockCategory"
    Public Const Godowns As String = "Godowns"
    Public Const StockGroup As String = "StockGroup"

End Class
