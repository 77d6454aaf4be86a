''' <summary>
''' One row of a stock item attribute's default ledger table. It is created by
''' IStockItemAttribute.CreateDefaultLedgerListRow and held as a child entity.
''' </summary>
Public Interface IStockItemAttributeDefaultLedger
    Inherits IBaseChildEntity

#Region "Property"

    'Boolean Property of the Object
    Property Sales() As Boolean
    'Numeric Property with condition
    Property Percentage() As Double
    'Enumeration Property
    Property RoundingMethods() As eRoundingMethods
    'Numeric Property Limited to 999999999999999999
    Property RoundingLimit() As Decimal
    'Boolean Property
    Property LedgerFromItem() As Boolean
    'Boolean Property
    Property RemoveZeroEntries() As Boolean
    Property TaxClassification() As eTaxClassification

    'Object Property - Object contains Property ID and Name
    Property Ledger() As ILedger

    'ReadOnly Property
    ReadOnly Property View() As IStockItemAttributeDefaultLedgerView


#End Region

End Interface
