''' <summary>
''' Report form that plugs into the host through BELMEVEL.IReportForm while inheriting XtraReport
''' for layout and printing. RefreshReport delegates to UpdateReport, so a refresh does exactly what
''' UpdateReport does, and UpdateReport has an empty body. The query methods (GetDateRange,
''' GetGridMergeOrder, GetGrids, GetReportTitle) each return Nothing, so callers must handle a null
''' title, range and grid array.
''' </summary>
Public Class DutyRecivableReport
    Inherits DevExpress.XtraReports.UI.XtraReport
    Implements BELMEVEL.IReportForm

    Dim DisplayOptions As ParamRG23_A_PartII
    ''' <summary>
    ''' Has no Handles clause, so this declaration alone does not attach it to the BeforePrint
    ''' event.
    ''' </summary>
    Private Sub DutyRecivableReport_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

    End Sub

    ''' <summary>
    ''' selectControl is ByRef but never assigned, so the caller's variable comes back unchanged.
    ''' </summary>
    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.IReportForm.ShowCustomize

    End Sub

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Return Nothing
    End Function

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
        Return Nothing
    End Function

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit

    End Sub

    ''' <summary>
    ''' Options arrives as Object and is not stored, so DisplayOptions keeps its default.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam

    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam

    End Sub

    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements BELMEVEL.IReportForm.RefreshReport
        UpdateReport()
    End Sub

    ''' <summary>
    ''' Reached from RefreshReport, whose sender argument is not passed on here.
    ''' </summary>
    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport

    End Sub
End Class
