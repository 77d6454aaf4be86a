' Fulfils the IReportForm contract with members that do no work: each query returns Nothing, each
' action is empty, and refreshing only forwards to UpdateReport.
Imports DAL
Public Class DutyPayableToCentralExcise
    Implements IReportForm
    Dim DisplayOptions As ParamRG23_A_PartII


    Private Sub DutyPayableToCentralExcise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

    End Sub

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize

    End Sub

    ''' <summary>
    ''' Returns Nothing, so callers get no date range; the merge order, grids and title below do the
    ''' same.
    ''' </summary>
    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Nothing
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    ''' <summary>
    ''' Both SetParam overloads, the options object and the optional file name, ignore their
    ''' argument.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub

    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' Sender is ignored; both interface entry points share UpdateReport's rebuild logic.
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub
End Class
