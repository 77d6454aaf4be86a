''' <summary>
''' A budget period whose amounts are set per account group (the budget details screen's account group kind).
''' </summary>
<Serializable()> Public Class GroupBudgetPeriod
    Inherits BudgetPeriod

    Public Sub New(ByVal budgetID As Integer)
        MyBase.New(New BudgetPeriodView())
        Budget_ID = budgetID
    End Sub
End Class
