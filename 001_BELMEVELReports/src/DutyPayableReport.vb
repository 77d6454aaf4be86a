' Keeps ParamRG23_A_PartII display options for an IReportForm host, set through SetParam or the
' customize dialog, and RefreshReport hands off to UpdateReport. The title, date range, grids and
' merge order queries all return Nothing.
Imports BELMEVEL.Transaction
Imports UtilityLibrary
Imports SDC = Syncfusion.Windows.Forms.Grid
Imports DAL
Imports System.Drawing.Printing
Imports BELMEVEL.SmartList
Imports System.Drawing.Text
Imports log4net
Imports CSLMail

Public Class DutyPayableReport
    Implements IReportForm

    ''' <summary>
    ''' Stays Nothing until SetParam or ShowCustomize assigns it, and the dialog receives whatever
    ''' value is current, Nothing included.
    ''' </summary>
    Private DisplayOptions As ParamRG23_A_PartII

#Region " IReports "

    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
        Dim frm As New DlgRG23_A_PartII(Me.DisplayOptions)
        frm.ShowDialog()
        ' Read back before Dispose without checking the dialog result, so the dialog's options
        ' replace the stored ones however it was closed.
        Me.DisplayOptions = frm.DisplayOptions
        frm.Dispose()
    End Sub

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

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' CType passes Nothing through and throws InvalidCastException for any other type.
        Me.DisplayOptions = CType(Options, ParamRG23_A_PartII)
    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
    End Sub

    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub

#End Region

    Private Sub DutyPayableReport_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
    End Sub

End Class
