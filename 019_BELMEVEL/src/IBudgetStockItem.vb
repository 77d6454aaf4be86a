''' <summary>
''' Budget line for a stock item within one budget period, optionally tied to a cost centre, with an
''' amount and a transaction flag.
''' </summary>
Public Interface IBudgetStockItem
    Inherits IBaseChildEntity

    ReadOnly Property BudgetPeriodID() As Integer
    Property StockItem() As IStockItem
    Property BudgetCostCentre() As ICostCentre
    Property IsTransaction() As Boolean
    Property Amount() As Decimal
    ReadOnly Property View() As IBudgetStockItemView

End Interface
