''' <summary>
''' Invoice-style credit note that adds CST form and commission details, price and cost levels, a
''' party name, read-only excise usage flags, and an excise rule with its set of rules.
''' </summary>
Public Interface ICreditNoteInvoice
    Inherits IInvoiceVoucher
    Inherits ICSTDetails
    Inherits ICommissionDetails

    Property ClassName() As String
    Property AutoCostLevel() As String
    Property SetOffClaimable() As eSetOffClaimable
    Property PriceLevel() As String
    Property Reference() As String
    Property PartyName() As String
    ReadOnly Property UseForExciseTraderInvoice() As Boolean
    ReadOnly Property UseForExciseManufacturing() As Boolean
    Property ExMfg_Rule() As eExciseRule
    Property ExciseRules() As ICreditNoteInvoiceExciseRules

End Interface
