''' <summary>Guess: the kind of master a voucher grid row stands for.</summary>
Public Enum eMgrTypeId
    Ledger = 1
    StockItem = 2
End Enum
