''' <summary>
''' Child view of the IAliasStockCategory rows that belong to one owner entity.
''' </summary>
Public Interface IAliasStockCategoryView
    Inherits IBaseChildView
End Interface
