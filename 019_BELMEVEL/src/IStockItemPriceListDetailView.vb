''' <summary>
''' Child view of the IStockItemPriceListDetail rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemPriceListDetailView
    Inherits IBaseChildView
End Interface
