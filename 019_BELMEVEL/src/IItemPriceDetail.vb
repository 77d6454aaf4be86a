''' <summary>
''' Declares three price child rows. IItemHistoricalPriceDetail exposes a StartingFrom and EndingAt
''' pair with rate and unit, all read-only. IItemPriceDetail is the settable counterpart with an
''' added Discount. IItemStandardRate carries a single read-only Rate.
''' </summary>
Public Interface IItemHistoricalPriceDetail
    Inherits BELMEVEL.IBaseChildEntity

    ReadOnly Property StartingFrom() As Decimal
    ReadOnly Property EndingAt() As Decimal
    ReadOnly Property Rate() As Decimal
    ReadOnly Property UnitID() As Integer

    ReadOnly Property View() As IItemHistoricalPriceDetailView

End Interface

Public Interface IItemPriceDetail
    Inherits BELMEVEL.IBaseChildEntity

    Property StartingFrom() As Decimal
    Property EndingAt() As Decimal
    Property Rate() As Decimal
    Property Discount() As Decimal
    Property UnitID() As Integer

    ReadOnly Property View() As IItemPriceDetailView

End Interface

Public Interface IItemStandardRate
    Inherits BELMEVEL.IBaseChildEntity

    ReadOnly Property Rate() As Decimal

    ReadOnly Property View() As IItemStandardRateView

End Interface
