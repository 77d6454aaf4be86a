''' <summary>
''' A budget period whose amounts are set per ledger (the budget details screen's ledger kind).
''' </summary>
<Serializable()> Public Class LedgerBudgetPeriod
    Inherits BudgetPeriod

    Public Sub New(ByVal budgetID As Integer)
        MyBase.New(New BudgetPeriodView())
        Budget_ID = budgetID
    End Sub
End Class
