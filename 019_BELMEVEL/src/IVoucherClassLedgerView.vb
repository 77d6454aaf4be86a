''' <summary>
''' Child view of the IVoucherClassLedger rows that belong to one owner entity.
''' </summary>
Public Interface IVoucherClassLedgerView
    Inherits IBaseChildView
End Interface
