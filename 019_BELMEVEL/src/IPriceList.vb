''' <summary>
''' A price list set by price level, applicable-from date and stock group, with a read-only name. It
''' holds IPriceListItem rows, each naming a stock item and owning its own IItemPriceDetail rows.
''' Rows are made with CreatePriceListItemsRow and CreateItemPriceDetailsRow.
''' </summary>
Public Interface IPriceList
    Inherits IBaseMasterEntity

    ReadOnly Property RemoteID() As String

    ReadOnly Property PriceListName() As String

    Property PriceLevel() As IPriceLevel

    Property ApplicableFrom() As Date

    Property StockGroup() As IStockGroup

#Region "Methods"
    ''' <summary>
    ''' The three overloads save under a new price level, a new date, or both. Unlike the other
    ''' masters, none of them takes a name.
    ''' </summary>
    Sub SaveAs(ByVal newPriceLevel As IPriceLevel, ByVal newDate As Date)
    Sub SaveAs(ByVal newPriceLevel As IPriceLevel)
    Sub SaveAs(ByVal newDate As Date)

#End Region

#Region "Views"
    ReadOnly Property View() As IPriceListView
    Function CreatePriceListItemsRow() As IPriceListItem
    ReadOnly Property PriceListItem() As IPriceListItemView

#End Region

End Interface

Public Interface IPriceListView
    Inherits IBaseMasterView

    Function CreatePriceList() As IPriceList
End Interface

Public Interface IPriceListItem
    Inherits IBaseChildEntity

    Property StockItem() As IStockItem

#Region "Views"

    ReadOnly Property View() As IPriceListItemView
    Function CreateItemPriceDetailsRow() As IItemPriceDetail
    ReadOnly Property ItemPriceDetail() As IItemPriceDetailView

#End Region

End Interface
