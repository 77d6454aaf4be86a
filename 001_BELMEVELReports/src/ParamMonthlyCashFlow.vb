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
End Class
