''' <summary>
''' Budget line for an account group within one budget period, optionally tied to a cost centre,
''' with an amount and a transaction flag.
''' </summary>
Public Interface IBudgetGroup
    Inherits IBaseChildEntity

    ReadOnly Property BudgetPeriodID() As Integer
    Property AccountGroup() As IAccountGroup
    Property BudgetCostCentre() As ICostCentre
    Property IsTransaction() As Boolean
    Property Amount() As Decimal
    ReadOnly Property View() As IBudgetGroupView

End Interface
