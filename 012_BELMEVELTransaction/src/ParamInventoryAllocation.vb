''' <summary>
''' Carries the inventory-allocation inputs as public fields, each keeping its type default until
''' set.
''' </summary>
Public Class ParamInventoryAllocation
    Public AA As DRADEREL.AccountingAllocation
    Public Voucher As DRADEREL.Voucher
    Public IA As DRADEREL.InventoryAllocation
    Public IsUsedForItemKit As Boolean
    Public ProjectID As Integer
    Public vtDetails As VoucherTypeDetails
End Class
