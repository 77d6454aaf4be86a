''' <summary>
''' Child row for one budget date range that owns four kinds of budget line: groups, ledgers, cost
''' centres and stock items. Each kind has a Create method for new rows and a matching view for
''' reading them, and the HasGroups, HasLedgers, HasCostCentres and HasStockItem flags sit beside
''' them.
''' </summary>
Public Interface IBudgetPeriod
    Inherits IBaseChildEntity

    Property StartingFrom() As Date
    Property EndingAt() As Date
    Property HasGroups() As Boolean
    Property HasLedgers() As Boolean
    Property HasCostCentres() As Boolean
    Property HasStockItem() As Boolean
    ReadOnly Property BudgetID() As Integer

    ReadOnly Property View() As IBudgetPeriodView

    Function CreateBudgetGroup() As IBudgetGroup
    ReadOnly Property BudgetGroup() As IBudgetGroupView

    Function CreateBudgetLedger() As IBudgetLedger
    ReadOnly Property BudgetLedger() As IBudgetLedgerView

    Function CreateBudgetCostCentre() As IBudgetCostCentre
    ReadOnly Property BudgetCostCentre() As IBudgetCostCentreView

    Function CreateBudgetStockItem() As IBudgetStockItem
    ReadOnly Property BudgetStockItem() As IBudgetStockItemView

End Interface
