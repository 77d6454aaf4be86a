''' <summary>
''' The period a monthly-style report puts in each column.
''' </summary>
Public Enum Periodicity
    Daily
    Weekly
    Monthly
    Quarterly
    Yearly
End Enum
