''' <summary>
''' Child view of the IAliasLedger rows that belong to one owner entity.
''' </summary>
Public Interface IAliasLedgerView
    Inherits IBaseChildView
End Interface
