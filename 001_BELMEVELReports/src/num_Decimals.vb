''' <summary>
''' The number of decimal places a report shows amounts with.
''' </summary>
Public Enum num_Decimals
    Decimal2 = 2
End Enum
