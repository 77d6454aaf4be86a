''' <summary>
''' The options of the monthly fund flow report (IParamMonthlyFundFlow), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamMonthlyFundFlow
    Inherits ReportOptionsBase
    Implements IParamMonthlyFundFlow

    Public Property Period As Integer Implements IParamMonthlyFundFlow.Period
    Public Property GroupID As Boolean Implements IParamMonthlyFundFlow.GroupID
    Public Property MonthlyGroupFundFlow As Boolean Implements IParamMonthlyFundFlow.MonthlyGroupFundFlow
    Public Property ShowAverage As Boolean Implements IParamMonthlyFundFlow.ShowAverage
    Public Property BucketType As Integer
    Public Property PeriodEndDate As Object
    Public Property PeriodStartDate As Object
    Public Property bAverage As Boolean
End Class
