''' <summary>
''' Child view of the ILedgerAddressDetail rows that belong to one owner entity.
''' </summary>
Public Interface ILedgerAddressDetailView
    Inherits IBaseChildView
End Interface
