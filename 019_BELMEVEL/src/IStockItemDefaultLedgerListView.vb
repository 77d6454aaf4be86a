''' <summary>
''' Child view of the IStockItemDefaultLedgerList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemDefaultLedgerListView
    Inherits IBaseChildView
End Interface
