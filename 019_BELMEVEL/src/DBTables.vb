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

    ''' <summary>The name of the table in the company database.</summary>
    Public Shared Function GetTable(ByVal name As String) As String
        Return name
    End Function

    ''' <summary>The name of the column in the company database.</summary>
    Public Shared Function GetFieldName(ByVal name As String) As String
        Return name
    End Function

    ''' <summary>
    ''' The table with its alias for a FROM clause ("EmployeeMaster EmployeeMaster"), or with
    ''' aliasOnly the alias alone, which qualifies its columns. The alias is the table's name.
    ''' </summary>
    Public Shared Function GetTableWithAlias(ByVal name As String, Optional ByVal aliasOnly As Boolean = False) As String
        Return If(aliasOnly, GetTable(name), GetTable(name) & " " & GetTable(name))
    End Function

End Class
