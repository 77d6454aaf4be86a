''' <summary>
''' A budget period whose amounts are set per cost centre (the budget details screen's cost centre kind).
''' </summary>
<Serializable()> Public Class CostCentreBudgetPeriod
    Inherits BudgetPeriod

    Public Sub New(ByVal budgetID As Integer)
        MyBase.New(New BudgetPeriodView())
        Budget_ID = budgetID
    End Sub
End Class
