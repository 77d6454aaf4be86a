''' <summary>
''' A ledger row of a voucher class with its calculation settings: percentage, rounding method and
''' limit, calculation type, tax classification, unit, and flags such as default and remove-if-zero.
''' Contains takes a ledger ID.
''' </summary>
Public Interface IVoucherClassLedger
    Inherits IBaseChildEntity
    Property Percentage() As Decimal
    Property IsPercentSign() As Boolean
    Property OverrideUsingItemDefault() As Boolean
    Property RemoveIfZero() As Boolean
    Property IsDefault() As Boolean
    Property LedgerFromItem() As Boolean
    Property TypeOfCalculation() As eTypeOfCalculations
    Property RoundingMethods() As eRoundingMethods
    Property TaxClassification() As eTaxClassification
    Property RoundingLimit() As Decimal
    Property UnitID() As Integer
    ReadOnly Property View() As IVoucherClassLedgerView
    Property ClassLedger() As ILedger
    Function Contains(ByVal ledgerID As Integer) As Boolean
End Interface
