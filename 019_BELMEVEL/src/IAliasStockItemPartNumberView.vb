''' <summary>
''' Child view of the IAliasStockItemPartNumber rows that belong to one owner entity.
''' </summary>
Public Interface IAliasStockItemPartNumberView
    Inherits IBaseChildView
End Interface
