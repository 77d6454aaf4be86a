''' <summary>
''' Duty and tax kinds numbered 1 to 9; 0 matches no member.
''' </summary>
Public Enum eTypeOfDutyTax
    CST = 1
    Others = 2
    TDS = 3
    VAT = 4
    ServiceTax = 5
    TCS = 6
    FBT = 7
    Excise = 8
    ExciseManufacturing = 9
End Enum
