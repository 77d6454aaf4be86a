''' <summary>
''' Detail row of a discount scheme that names a stock item, the scheme type, a discount rate and a
''' free quantity.
''' </summary>
Public Interface IDiscountSchemeDetail
    Inherits IBaseChildEntity

    Property [SchemeType]() As eDiscountScheme
    Property [StockItem]() As IStockItem
    Property [RateOfDiscount]() As Decimal
    Property [FreeQuantity]() As Decimal
    ReadOnly Property View() As IDiscountSchemeDetailView
End Interface
