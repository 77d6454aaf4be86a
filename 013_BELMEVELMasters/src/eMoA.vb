''' <summary>
''' Method of additional allocation of an account group, stored as the numbers of
''' eMethodOfAllocation.
''' </summary>
Public Enum eMoA As Integer
    NotApplicable = 0
    AppropriateByQty = 1
    AppropriateByValue = 2
    NoAppropriation = 3
End Enum
