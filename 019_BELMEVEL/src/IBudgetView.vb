''' <summary>
''' Master view over budgets that also creates new IBudget instances.
''' </summary>
Public Interface IBudgetView
    Inherits IBaseMasterView

    Function CreateBudget() As IBudget

End Interface
