''' <summary>
''' A report that can be printed or exported: it refreshes itself, and tells its title, date
''' range and grids (with their merge order). Report windows implement it through IReportForm.
''' </summary>
Public Interface IReport
    Sub RefreshReport(ByVal sender As Object)
    Function GetReportTitle() As String
    Function GetDateRange() As String
    Function GetGridMergeOrder() As Boolean()
    Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
End Interface
