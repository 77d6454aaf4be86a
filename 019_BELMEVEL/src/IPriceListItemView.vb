''' <summary>
''' Child view of the IPriceListItem rows that belong to one owner entity.
''' </summary>
Public Interface IPriceListItemView
    Inherits IBaseChildView
End Interface
