''' <summary>
''' One ledger's credit limit and bill credit period (CreditLimitDetail), handed out by
''' ICreditLimitDetailView.
''' </summary>
Public Interface ICreditLimitDetail
    Inherits IBaseChildEntity

    ReadOnly Property View() As ICreditLimitDetailView
    Property BillCreditPeriod() As Integer
    Property CreditLimit() As Decimal
    Property LedgerID() As Integer

End Interface
