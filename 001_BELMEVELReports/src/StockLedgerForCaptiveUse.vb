' Report form that plugs into the IReportForm contract. It keeps the parameter object passed to
' SetParam(Object), and routes RefreshReport through UpdateReport.
Imports BELMEVEL
Imports BELMEVEL.Reports.ClsCommonData
Imports BELMEVEL.CommonLib

Public Class StockLedgerForCaptiveUse
    Implements IReportForm
    ''' <summary>
    ''' Set only by SetParam(Object). It stays Nothing until that overload is called.
    ''' </summary>
    Private DisplayOptions As ParamRG23_A_PartII

    Private Sub StockLedgerForCaptiveUse_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

    End Sub

#Region "IReportForm Members"

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize

    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids

    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle

    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' The implicit conversion from Object throws InvalidCastException at run time when Options
        ' is not a ParamRG23_A_PartII. Nothing passes through as Nothing.
        DisplayOptions = Options
    End Sub

    ''' <summary>
    ''' This file-name overload leaves DisplayOptions untouched.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub

    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' The sender is ignored. Refreshing and updating therefore run the same code path.
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

#End Region

End Class
