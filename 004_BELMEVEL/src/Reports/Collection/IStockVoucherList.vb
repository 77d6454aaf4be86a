' Declares a list contract over StockVoucher items, shaped like IList but typed so callers need no
' casts. It adds size and read-only checks, indexed access, insertion and removal to the members
' inherited from IStockVoucherCollection.
Option Strict On
Option Explicit On 

Namespace Reports.Collection
Public Interface IStockVoucherList
    Inherits IStockVoucherCollection

    ReadOnly Property IsFixedSize() As Boolean
    ReadOnly Property IsReadOnly() As Boolean
    Default Property Item(ByVal index As Integer) As StockVoucher
    Function Add(ByVal value As StockVoucher) As Integer
    Sub Clear()
    Function Contains(ByVal value As StockVoucher) As Boolean
    Function IndexOf(ByVal value As StockVoucher) As Integer
    Sub Insert(ByVal index As Integer, ByVal value As StockVoucher)
    Sub Remove(ByVal value As StockVoucher)
    Sub RemoveAt(ByVal index As Integer)
End Interface
End Namespace
