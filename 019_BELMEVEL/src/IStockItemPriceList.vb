''' <summary>
''' Price list row for a stock item, tied to a price level and a validity window of dates, times and
''' days. Its range rows are made by CreatePriceListDetailsRow and read through
''' StockItemPriceListDetail.
''' </summary>
Public Interface IStockItemPriceList
    Inherits IBaseChildEntity

#Region "Properties"

    Property PriceLevel() As IPriceLevel
    Property ApplicableFrom() As Date
    Property ApplicableTo() As Date
    ''' <summary>
    ''' Times are separate Date properties from ApplicableFrom and ApplicableTo.
    ''' </summary>
    Property ApplicableFromTime() As Date
    Property ApplicableToTime() As Date
    Property Days() As Integer
    Property Scheme() As String
#End Region


#Region "Views"
    ReadOnly Property View() As IStockItemPriceListView
#End Region
#Region "Create AliasROws"

    Function CreatePriceListDetailsRow() As IStockItemPriceListDetail

#End Region

#Region "Alias View"
    ReadOnly Property StockItemPriceListDetail() As IStockItemPriceListDetailView


#End Region

End Interface
