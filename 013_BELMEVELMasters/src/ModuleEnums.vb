''' <summary>Settings of the inventory screens held as enumerations.</summary>
Public Module ModuleEnums
    ''' <summary>Decimal places values are rounded to: quantities keep four, as the company tables store them.</summary>
    Public Enum RoundOff
        Qty = 4
    End Enum
End Module
