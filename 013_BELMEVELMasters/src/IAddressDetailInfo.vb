''' <summary>
''' An address detail listed in the address screen's picker, which loads its own data.
''' </summary>
Public Interface IAddressDetailInfo
    Inherits ILedgerAddressDetail
    ''' <summary>Loads the detail from the database; False (with Error set) when it could not.</summary>
    Function Load() As Boolean
End Interface
