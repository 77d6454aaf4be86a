''' <summary>
''' A voucher that exposes its inventory allocation lines as read-only.
''' </summary>
Public Interface IPhysicalStock
    Inherits IVoucher

    ReadOnly Property LIST_INVENTORYALLOCATIONS() As IInventoryAllocations

End Interface
