''' <summary>
''' Child view of the IVoucherPOSLedger rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherPOSLedgerView
    Inherits IBaseChildView
End Interface
