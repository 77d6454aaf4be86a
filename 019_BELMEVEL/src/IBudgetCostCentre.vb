''' <summary>
''' Budget line for a cost centre within one budget period, holding an amount plus separate expense
''' and income figures.
''' </summary>
Public Interface IBudgetCostCentre
    Inherits IBaseChildEntity

    ReadOnly Property BudgetPeriodID() As Integer
    Property CostCentre() As ICostCentre
    Property Amount() As Decimal
    Property Expenses() As Decimal
    Property Income() As Decimal
    ReadOnly Property View() As IBudgetCostCentreView

End Interface
