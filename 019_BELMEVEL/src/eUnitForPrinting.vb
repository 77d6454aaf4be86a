' Unit choices for printing, numbered 0 to 8 with NA at 0.
Imports ADODB
Public Enum eUnitForPrinting
    NA = 0
    BaseUnit1 = 1
    BaseUnit2 = 2
    AltUnit1 = 3
    AltUnit2 = 4
    Unit2Base = 5
    Unit2Alt = 6
    Unit3Base = 7
    Unit3Alt = 8
End Enum
