''' <summary>
''' The commission's parts per sales voucher (CommissionSalesVouchersAllocation rows) of one
''' commission journal.
''' </summary>
<Serializable()> _
Public Class CommissionSalesVouchersAllocations
    Inherits GenericCollection(Of BELMEVEL.ICommissionSalesVouchersAllocation)
    Implements BELMEVEL.ICommissionSalesVouchersAllocations
End Class
