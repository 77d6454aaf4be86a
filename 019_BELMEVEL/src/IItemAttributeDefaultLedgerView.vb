''' <summary>
''' Child view of the IItemAttributeDefaultLedger rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeDefaultLedgerView
    Inherits IBaseChildView
End Interface
