''' <summary>
''' The options of the monthly cash flow report (IParamMonthlyCashFlow), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamMonthlyCashFlow
    Inherits ReportOptionsBase
    Implements IParamMonthlyCashFlow

    Public Property Period As Integer Implements IParamMonthlyCashFlow.Period
    Public Property ShowAverage As Boolean Implements IParamMonthlyCashFlow.ShowAverage
    Public Property GroupMonthlyCashFlow As Boolean Implements IParamMonthlyCashFlow.GroupMonthlyCashFlow
    Public Property AutoColGroup As Integer Implements IParamMonthlyCashFlow.AutoColGroup
    Public Property GroupID As Integer Implements IParamMonthlyCashFlow.GroupID
    Public Property Periodicity As Periodicity
    Public Property chkAverage As Boolean
    ''' <summary>The period the data builder (MonthlyCashFlowData) splits: the options' dates.</summary>
    Public ReadOnly Property PeriodStartDate As Date
        Get
            Return StartDate
        End Get
    End Property
    Public ReadOnly Property PeriodEndDate As Date
        Get
            Return EndDate
        End Get
    End Property
End Class
