''' <summary>What the search dialog looks up.</summary>
Public Enum ENUM_SEARCHTABLES
    ''' <summary>Vouchers of a type, by number.</summary>
    Voucher_NO_FIELDS
End Enum
