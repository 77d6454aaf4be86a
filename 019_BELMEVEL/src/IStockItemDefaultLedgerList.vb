''' <summary>
''' Default ledger row for a stock item. It holds a ledger reference with a sales flag, a
''' percentage, a rounding method and limit, and a tax classification.
''' </summary>
Public Interface IStockItemDefaultLedgerList
    Inherits IBaseChildEntity
#Region "Properties"
    Property Sales() As Boolean
    ''' <summary>
    ''' A Double, unlike the Decimal RoundingLimit in the same row.
    ''' </summary>
    Property Percentage() As Double
    Property RoundingMethods() As eRoundingMethods
    Property RoundingLimit() As Decimal
    Property LedgerFromItem() As Boolean
    Property RemoveZeroEntries() As Boolean
    Property TaxClassification() As eTaxClassification
#End Region

#Region "Views"
    ReadOnly Property View() As IStockItemDefaultLedgerListView
#End Region
    Property Ledger() As ILedger

End Interface
