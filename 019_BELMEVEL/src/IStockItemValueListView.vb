''' <summary>
''' Child view of the IStockItemValueList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemValueListView
    Inherits IBaseChildView
End Interface
