''' <summary>
''' Invoice-style debit note with CST form details, a class name, a cost level, a set-off claim, a
''' reference, a party name and read-only excise usage flags.
''' </summary>
Public Interface IDebitNoteInvoice
    Inherits IInvoiceVoucher
    Inherits ICSTDetails

    Property ClassName() As String
    Property AutoCostLevel() As String
    Property SetOffClaimable() As eSetOffClaimable
    Property Reference() As String
    Property PartyName() As String
    ReadOnly Property UseForExciseTraderInvoice() As Boolean
    ReadOnly Property UseForExciseManufacturing() As Boolean

End Interface
