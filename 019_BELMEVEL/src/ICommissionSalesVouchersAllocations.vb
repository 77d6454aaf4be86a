''' <summary>
''' Bindable collection of ICommissionSalesVouchersAllocation rows of one voucher or allocation.
''' </summary>
Public Interface ICommissionSalesVouchersAllocations
    Inherits IGenericCollection(Of ICommissionSalesVouchersAllocation)
End Interface
