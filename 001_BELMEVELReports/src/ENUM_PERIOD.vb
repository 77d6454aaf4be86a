Namespace Global.BELMEVEL
    ''' <summary>
    ''' The period a monthly-summary style report groups its columns by.
    ''' </summary>
    Public Enum ENUM_PERIOD
        Daily
        Weekly
        Monthly
        Quarterly
        HalfYearly
        Yearly
    End Enum
End Namespace
