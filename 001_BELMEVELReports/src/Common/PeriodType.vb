Namespace Global.BELMEVEL.Common
    ''' <summary>The periods a monthly summary can be broken into.</summary>
    Public Enum PeriodType
        Daily
        Weekly
        Fortnightly
        Monthly
        Quarterly
        Half_Yearly
        Yearly
    End Enum
End Namespace
