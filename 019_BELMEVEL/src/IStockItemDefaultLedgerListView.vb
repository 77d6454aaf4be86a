''' <summary>
''' Child view of the IStockItemDefaultLedgerList rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemDefaultLedgerListView
    Inherits IBaseChildView
    ''' <summary>A new list record on a new view of the same stock item (its rows loaded when loadData).</summary>
    Function CloneInstance(ByVal loadData As Boolean) As IStockItemDefaultLedgerList
End Interface
