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
    ''' <summary>The period the data builder (MonthlyFundFlowData) splits: the options' dates.</summary>
    Public ReadOnly Property PeriodEndDate As Date
        Get
            Return EndDate
        End Get
    End Property
    Public ReadOnly Property PeriodStartDate As Date
        Get
            Return StartDate
        End Get
    End Property
    ''' <summary>The rows the dialog's periodicity asks for: months (BucketType 0) or quarters.</summary>
    Public ReadOnly Property Periodicity As Periodicity
        Get
            Return If(BucketType = 0, Periodicity.Monthly, Periodicity.Quarterly)
        End Get
    End Property
    Public Property bAverage As Boolean
End Class
