''' <summary>
''' Child view of the ILedgerBillWiseAllocation rows that belong to one owner entity.
''' </summary>
Public Interface ILedgerBillWiseAllocationView
    Inherits IBaseChildView
End Interface
