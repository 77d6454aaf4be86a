''' <summary>
''' A report window the report framework drives: it takes its options (SetParam), rebuilds
''' (UpdateReport), opens its customize dialog on a tab, fits its grids, and tells its title,
''' date range and grids (with their merge order) for printing and export.
''' Implemented by the report screens of 001 and 003.
''' </summary>
Public Interface IReportForm
    Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing)
    Function GetDateRange() As String
    Function GetGridMergeOrder() As Boolean()
    Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
    Sub ResizeToFit()
    Sub SetParam(ByVal Options As Object)
    Sub SetParam(Optional ByVal fileName As String = "")
    Sub UpdateReport()
    Function GetReportTitle() As String
End Interface
