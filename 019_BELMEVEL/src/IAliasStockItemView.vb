''' <summary>
''' Child view of the IAliasStockItem rows that belong to one owner entity.
''' </summary>
Public Interface IAliasStockItemView
    Inherits IBaseChildView
End Interface
