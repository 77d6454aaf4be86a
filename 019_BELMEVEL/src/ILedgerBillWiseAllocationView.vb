''' <summary>
''' Child view of the ILedgerBillWiseAllocation rows that belong to one owner entity.
''' </summary>
Public Interface ILedgerBillWiseAllocationView
    Inherits IBaseChildView
    ''' <summary>True when the view's allocations are on the credit side (validation marks each allocation so).</summary>
    Property ChildCredit() As Boolean
    ''' <summary>The interest rules of the view's allocations.</summary>
    ReadOnly Property InterestDetails() As ILedgerInterestDetailView
End Interface
