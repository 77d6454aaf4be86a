' Implements a report form interface for an XtraReport. It supplies the title and a date-range
' caption from the shared ReportProperty object and stores print options in DisplayOptions. Either
' SetParam overload fills DisplayOptions, and BeforePrint reads its PrintArea flags to choose the
' left and right margins, so a SetParam call must come before printing. RefreshReport goes through
' UpdateReport, which creates a DBConn from the report connection string and releases it in
' Finally.
Imports DevExpress.Data
#Region " Imports  "
Imports DevExpress.XtraReports.UI
#End Region

Public Class CenvatRule7Input
    Implements IReportForm
#Region " Varriable "
    ''' <summary>
    ''' Assigned only by the SetParam overloads; BeforePrint reads its PrintArea, so it must be set
    ''' before printing.
    ''' </summary>
    Dim DisplayOptions As ParamCENVATRule7
#End Region
#Region "Added Functions"

    'Added in Ver 5.0.14 1st Sep 06
    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
    End Sub

    ''' <summary>
    ''' Joins the report from and to dates, each in its default string form, into one caption.
    ''' </summary>
    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        'Ver 5.0.14
        'Changed FinYearFromDate to ReportFromDate and FinYearToDate to ReportToDate
        'As per the new properties defined 
        Return "Data for the period " & ReportProperty.Getproperty.ReportFromDate & " to " & ReportProperty.Getproperty.ReportToDate
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
    End Function
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        'ver 2.0.0.11
        Return ReportProperty.Getproperty.PresentationTitle
    End Function
    'Ver 1.0.0.0
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub
    ''' <summary>
    ''' Options is assigned without a check, so it must be a ParamCENVATRule7 whose PrintArea has at
    ''' least three items for BeforePrint to work.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        MessageRender.ShowMessage("RE_SHOWS")
        DisplayOptions = Options
    End Sub
#End Region

#Region " Overloaded Functions "
    ''' <summary>The default options: printed with the designed margins.</summary>
    Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' Three flags, so indexes 1 and 2 that BeforePrint reads exist; all False gives a left
        ' margin of 70 and a right margin of 38.
        DisplayOptions = New ParamCENVATRule7 With {.PrintArea = New ArrayList From {False, False, False}}
    End Sub
#End Region

#Region "Update Report"
    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        Dim oDAL As DAL.DBConn
        Dim oDr As SqlClient.SqlDataReader
        Try
            oDAL = New DAL.DBConn(VSAM.Constants.pReportDBConnectionString)
        Catch ex As Exception
            MessageRender.ShowMessage(ex.StackTrace)
        Finally
            ' Closes the reader only if it is set and still open.
            If Not oDr Is Nothing Then
                If Not oDr.IsClosed Then
                    oDr.Close()
                End If
            End If
            If Not oDAL Is Nothing Then
                oDAL = Nothing
            End If
        End Try
    End Sub
#End Region

    Private Sub CenvatRule7Input_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim rptSender As XtraReport = CType(sender, XtraReport)
        Dim arrPara As ArrayList
        arrPara = DisplayOptions.PrintArea

        Me.PrintingSystem.ShowPrintStatusDialog = False
        ' The page size comes from the printing system's page bounds, so the report follows the
        ' chosen paper.
        With rptSender.PrintingSystem.PageBounds
            rptSender.PageHeight = .Height
            rptSender.PageWidth = .Width
        End With
        ' When index 1 is True the left margin is removed; {False, True, False} gives left 0 and
        ' right 38. Index 0 is not read here.
        If arrPara.Item(1) Then 'left
            rptSender.Margins.Left = 0
        Else
            rptSender.Margins.Left = 70
        End If
        If arrPara.Item(2) Then 'Right
            rptSender.Margins.Right = 0
        Else
            rptSender.Margins.Right = 38
        End If

    End Sub

End Class
