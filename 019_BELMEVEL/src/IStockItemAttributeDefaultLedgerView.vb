''' <summary>
''' Child view of the IStockItemAttributeDefaultLedger rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemAttributeDefaultLedgerView
    Inherits IBaseChildView
End Interface
