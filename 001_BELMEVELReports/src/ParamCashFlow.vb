''' <summary>
''' The options of the cash flow report (IParamCashFlow), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamCashFlow
    Inherits ReportOptionsBase
    Implements IParamCashFlow

    Public Property ShowVertical As Boolean Implements IParamCashFlow.ShowVertical
    Public Property ShowPercent As Boolean Implements IParamCashFlow.ShowPercent
    Public Property ShowDetail As Boolean Implements IParamCashFlow.ShowDetail
    Public Property AutoColGroup As Integer Implements IParamCashFlow.AutoColGroup
    Public Property AutoRepeat As AutoRepeatStyle Implements IParamCashFlow.AutoRepeat
    Public Property ColumnID As String Implements IParamCashFlow.ColumnID
    Public Property TotalColumnID As Boolean Implements IParamCashFlow.TotalColumnID
    Public Property ShowTotalColumn As Boolean Implements IParamCashFlow.ShowTotalColumn
End Class
