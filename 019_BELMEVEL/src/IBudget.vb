''' <summary>
''' Master record for a budget that can sit under a parent budget. Its periods are created with
''' CreateBudgetPeriod and read back through the BudgetPeriods view.
''' </summary>
Public Interface IBudget
    Inherits IBaseMasterEntity

    Property BudgetName() As String
    Property ParentBudget() As IBudget
    ReadOnly Property RemoteID() As String
    Property IsProjectWise() As Boolean
    Property AutoCalculateGroup() As Boolean
    ReadOnly Property View() As IBudgetView
    Overloads Sub SaveAs(ByVal newName As String)
    Function CreateBudgetPeriod() As IBudgetPeriod
    ReadOnly Property BudgetPeriods() As IBudgetPeriodView

End Interface
