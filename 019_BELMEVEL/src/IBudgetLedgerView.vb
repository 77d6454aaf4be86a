''' <summary>
''' Child view of the IBudgetLedger rows that belong to one owner entity.
''' </summary>
Public Interface IBudgetLedgerView
    Inherits IBaseChildView
End Interface
