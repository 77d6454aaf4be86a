''' <summary>
''' Child view of the ILedgerStockInHand rows that belong to one owner entity.
''' </summary>
Public Interface ILedgerStockInHandView
    Inherits IBaseChildView
End Interface
