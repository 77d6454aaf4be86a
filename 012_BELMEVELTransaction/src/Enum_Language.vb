''' <summary>The keys of the texts the voucher screens show through Language.</summary>
Public Enum Enum_Language
    AgstRef
    NewRef
    OnAccount
    TaxAmountDr
    TaxAmountCr
End Enum
