''' <summary>
''' The amounts of a budget period as the budget details screen shows them: one per period
''' column (TotalBudget) and their total.
''' </summary>
<Serializable()> Public Class BudgetPeriodValues
    Public ReadOnly TotalBudget As New BudgetPeriodAmounts
    Public Total As Decimal
End Class
