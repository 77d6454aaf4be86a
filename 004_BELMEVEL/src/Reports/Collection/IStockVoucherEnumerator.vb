' Declares a typed enumerator over StockVoucher items, following MoveNext, Current and Reset.
Option Strict On
Option Explicit On 

Namespace Reports.Collection
Public Interface IStockVoucherEnumerator
    Function MoveNext() As Boolean
    ReadOnly Property Current() As StockVoucher
    Sub Reset()
End Interface
End Namespace
