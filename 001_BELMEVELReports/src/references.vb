''' <summary>How a receipt, payment or invoice refers to the bills it settles (RefType).</summary>
Public Enum references
    NewReference = 0
    AgainstReference = 1
    Advance = 2
    OnAccount = 3
End Enum
