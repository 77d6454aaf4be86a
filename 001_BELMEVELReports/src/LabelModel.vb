' Supplies axis labels to a Syncfusion chart through IChartAxisLabelModel, with a monthly row
' collection as the label source. The chart reads the number of labels through Count and each
' label by index through GetLabelAt.
Imports Syncfusion.Windows.Forms.Chart
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.MonthlySummary

<Serializable()> _
Public Class LabelModel
Implements IChartAxisLabelModel

Private rows As MonthlyRowCollection
Public Sub New(ByVal rows As MonthlySummary.MonthlyRowCollection)
End Sub

Public Function GetLabelAt(ByVal index As Integer) As ChartAxisLabel Implements Syncfusion.Windows.Forms.Chart.IChartAxisLabelModel.GetLabelAt
End Function
Public ReadOnly Property Count() As Integer Implements Syncfusion.Windows.Forms.Chart.IChartAxisLabelModel.Count
    Get
    End Get
End Property
End Class
