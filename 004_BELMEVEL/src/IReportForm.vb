''' <summary>
''' A report window the report framework drives: it takes its options (SetParam), rebuilds
''' (UpdateReport), opens its customize dialog on a tab (ICustomizable), fits its grids, and
''' tells its title, date range and grids (with their merge order) for printing and export
''' (IReport). Implemented by the report screens of 001 and 003.
''' </summary>
Public Interface IReportForm
    Inherits IReport, ICustomizable
    Sub ResizeToFit()
    Sub SetParam(ByVal Options As Object)
    Sub SetParam(Optional ByVal fileName As String = "")
    Sub UpdateReport()
End Interface
