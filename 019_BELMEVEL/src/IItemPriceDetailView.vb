''' <summary>
''' Child view of the IItemPriceDetail rows that belong to one owner entity.
''' </summary>
Public Interface IItemPriceDetailView
    Inherits IBaseChildView
End Interface
