''' <summary>
''' Child view of the IAliasStockGroup rows that belong to one owner entity.
''' </summary>
Public Interface IAliasStockGroupView
    Inherits IBaseChildView
End Interface
