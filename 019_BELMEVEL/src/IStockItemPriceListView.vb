''' <summary>
''' Child view of the IStockItemPriceList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemPriceListView
    Inherits IBaseChildView
End Interface
