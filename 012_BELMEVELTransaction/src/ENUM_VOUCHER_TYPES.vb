''' <summary>The kinds of voucher the save notices name.</summary>
Public Enum ENUM_VOUCHER_TYPES
    CommissionJournal
End Enum
