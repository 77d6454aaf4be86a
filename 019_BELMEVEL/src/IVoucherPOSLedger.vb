''' <summary>
''' A point-of-sale ledger row: ledger, percentage, default flag, rounding method and limit, ledger
''' type, view.
''' </summary>
Public Interface IVoucherPOSLedger
    Inherits IBaseChildEntity
    Property Ledger() As ILedger
    Property Percentage() As Decimal
    Property IsDefault() As Boolean
    Property RoundingMethods() As eRoundingMethods
    Property RoundingLimit() As Decimal
    Property TypeOfLedger() As eTypeOfLedger
    ReadOnly Property View() As IVoucherPOSLedgerView
End Interface
