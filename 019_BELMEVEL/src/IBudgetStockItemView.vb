''' <summary>
''' Child view of the IBudgetStockItem rows that belong to one owner entity.
''' </summary>
Public Interface IBudgetStockItemView
    Inherits IBaseChildView
End Interface
