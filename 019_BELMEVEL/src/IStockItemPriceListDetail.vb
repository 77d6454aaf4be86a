''' <summary>
''' One range of a price list, from StartingFrom to EndingAt, with its rate, discount and an integer
''' unit ID.
''' </summary>
Public Interface IStockItemPriceListDetail
    Inherits IBaseChildEntity

#Region "Properties"

    Property StartingFrom() As Decimal
    Property EndingAt() As Decimal
    Property Rate() As Decimal
    Property Discount() As Decimal
    Property UnitID() As Integer
#End Region

#Region "Views"
    ReadOnly Property View() As IStockItemPriceListDetailView
#End Region
End Interface
