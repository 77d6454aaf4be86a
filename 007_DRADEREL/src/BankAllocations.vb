Imports BELMEVEL

''' <summary>
''' The bank lines of a voucher: accounting allocations carrying bank, cheque and payment-mode
''' details.
''' </summary>
<Serializable()> Public Class BankAllocations
    Inherits GenericCollection(Of IAccountingAllocation)

End Class
