''' <summary>
''' Table and column names of budgets, budget periods and cost-centre classes, as their views and
''' entities (Budget.ViewsAndCostCentreClasses.vb) name them.
''' </summary>
Public Module BudgetConstants
    Public Const TABLE_BUDGET As String = "Budget"
    ''' <summary>The budget table's key column.</summary>
    Public Const TABLE_BUDGET_ALIAS As String = "BudgetID"
    Public Const F_BUDGETID As String = "BudgetID"
    Public Const F_BUDGETPERIODID As String = "BudgetPeriodID"
    Public Const DCV_BUDGET_ID As String = "BudgetID"
    Public Const DCV_BUDGET_PERIOD_ID As String = "BudgetPeriodID"
    Public Const DCV_NAME As String = "Name"
    Public Const DCV_ALTER_ID As String = "AlterID"
    Public Const TABLE_COST_CENTRE_CLASSES As String = "CostCentreClass"
    ''' <summary>The cost-centre class table's key column.</summary>
    Public Const TABLE_COST_CENTRE_CLASSES_ALIAS As String = "CostCentreClassID"
    Public Const F_COSTCENTRE_CLASS_NAME As String = "Name"
    ''' <summary>The ID text of a row whose number is still to be given (a record not saved yet).</summary>
    Public Const GIVENUMBER As String = "<GIVENUMBER>"

    ''' <summary>The name a column has in the rows the views load (the column's own name).</summary>
    Public Function CProviderAlias(ByVal column As String) As String
        Return column
    End Function
End Module
