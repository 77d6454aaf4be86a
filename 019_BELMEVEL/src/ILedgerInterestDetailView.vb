''' <summary>
''' Child view of the ILedgerInterestDetail rows that belong to one owner entity.
''' </summary>
Public Interface ILedgerInterestDetailView
    Inherits IBaseChildView
End Interface
