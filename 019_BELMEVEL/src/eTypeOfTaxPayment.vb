''' <summary>
''' Tax payment kinds starting at 1, so NA is 1 and 0 is unnamed.
''' </summary>
Public Enum eTypeOfTaxPayment
    NA = 1
    Arrears = 2
    Interest = 3
    Others = 4
    Penalty = 5
End Enum
