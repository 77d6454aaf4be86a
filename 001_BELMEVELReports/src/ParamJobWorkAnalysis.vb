''' <summary>
''' The options of the job work analysis report (IParamJobWorkAnalysis), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamJobWorkAnalysis
    Inherits ReportOptionsBase
    Implements IParamJobWorkAnalysis

    Public Property BudgetID As Integer Implements IParamJobWorkAnalysis.BudgetID
    Public Property ShowBudget As Boolean Implements IParamJobWorkAnalysis.ShowBudget
    Public Property ColumnName As String Implements IParamJobWorkAnalysis.ColumnName
    Public Property CostCentreID As Integer Implements IParamJobWorkAnalysis.CostCentreID
    Public Property ShowDetailed As Boolean Implements IParamJobWorkAnalysis.ShowDetailed
    Public Property ShowPercentage As Boolean Implements IParamJobWorkAnalysis.ShowPercentage
    Public Property AutoRepeat As AutoRepeatStyle Implements IParamJobWorkAnalysis.AutoRepeat
    Public Property ColumnID As String Implements IParamJobWorkAnalysis.ColumnID
    Public Property TotalColumnID As Boolean Implements IParamJobWorkAnalysis.TotalColumnID
    Public Property ShowTotalColumn As Boolean Implements IParamJobWorkAnalysis.ShowTotalColumn
    Public Property AutoColGroup As Integer Implements IParamJobWorkAnalysis.AutoColGroup
    Public Property Group1Order As Object
    Public Property Group2Order As Object
    Public Property Group3Order As Object

    ''' <summary>The job work analysis data for the options.</summary>
    Public Shared Function DisplayJWA(ByVal options As ParamJobWorkAnalysis) As Collection.BalanceSheet.Data
        Dim report As New JobWorkAnalysis
        report.Options = options
        Return report.GetData()
    End Function
End Class
