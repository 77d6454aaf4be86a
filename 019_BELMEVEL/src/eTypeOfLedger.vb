''' <summary>
''' Ledger kinds starting at Sales = 0, so an unset value reads as Sales.
''' </summary>
Public Enum eTypeOfLedger
    Sales = 0
    Tax = 1
    Rounding = 2
End Enum
