''' <summary>
''' Stock journal voucher with destination, class name and reference strings, plus a read-only
''' inventory allocation list.
''' </summary>
Public Interface IStockJournal
    Inherits IVoucher
#Region "Properties"
    Property Destination() As String
    Property ClassName() As String
    Property Reference() As String
    ReadOnly Property LIST_INVENTORYALLOCATIONS() As IInventoryAllocations

#End Region
End Interface
