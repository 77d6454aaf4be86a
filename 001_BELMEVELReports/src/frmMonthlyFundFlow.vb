' Shows the monthly fund flow report in two grids: grd holds one row per month and grdGT, docked
' below it, holds the grand total and, optionally, the average. SetParam must run before
' UpdateReport, because UpdateReport hands the stored DisplayOptions to MonthlyFundFlowData and
' reads bAverage from them. GetGrids returns both grids, with the main grid first.
Imports BELMEVEL.Reports.Collection.MonthlyFundFlow

''' <summary>
''' The monthly fund flow window (window WID.Reports.CashFundFlow.MonthlyFund, options dialog
''' DlgCRMonthlyFundFlow), on the monthly cash flow's pattern: the working capital at the start and
''' at the end of each month (or quarter) of the options' period and the funds it gained
''' (MonthlyFundFlowData), the totals below and, when the options ask, the averages.
''' </summary>
Public Class frmMonthlyFundFlow
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamMonthlyFundFlow
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 66}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Monthly Fund Flow"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.CashFundFlow.MonthlyFund
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        ' The defaults run from 1 January of the current year to today, with averages on.
        SetParam(New ParamMonthlyFundFlow With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .bAverage = True})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        ' The base class receives the options first. The typed copy follows, and CType throws if
        ' the options are not a ParamMonthlyFundFlow.
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamMonthlyFundFlow)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim data As MainRow = CType(New MonthlyFundFlowData With {.Displayoptions = DisplayOptions}.GetData(), MainRow)
        Dim rows As MonthlyFundFlowRow() = data.MonthDetails.Cast(Of MonthlyFundFlowRow)().ToArray()
        ' Resetting RowCount to 0 clears the rows of an earlier run, because the loop below
        ' appends one row at a time.
        grd.RowCount = 0
        grd.ColCount = 4
        grd.Alpha(0, 1) = "Particulars" : grd.Alpha(0, 2) = "Opening" : grd.Alpha(0, 3) = "Closing" : grd.Alpha(0, 4) = "Funds Flow"
        grd.ColWidth(1) = 200
        For Each r As MonthlyFundFlowRow In rows
            grd.RowCount += 1
            grd.Alpha(grd.RowCount, 1) = r.Particulars
            grd.Float(grd.RowCount, 2) = r.Opening
            grd.Float(grd.RowCount, 3) = r.Closing
            grd.Float(grd.RowCount, 4) = r.Net
        Next
        grdGT.ColCount = 4
        grdGT.ColWidth(1) = 200
        ' The average row is added only when there is at least one month, because
        ' Enumerable.Average throws on an empty sequence.
        grdGT.RowCount = If(DisplayOptions.bAverage AndAlso rows.Length > 0, 2, 1)
        grdGT.Alpha(0, 1) = "Grand Total"
        grdGT.Float(0, 2) = data.GrandTotal.OpeningBalance
        grdGT.Float(0, 3) = data.GrandTotal.ClosingBalance
        grdGT.Float(0, 4) = data.GrandTotal.Net
        ' Each average is rounded to two places. For example, Net values of 100, 200 and 250 give
        ' 183.33.
        If grdGT.RowCount = 2 Then
            grdGT.Alpha(1, 1) = "Average"
            grdGT.Float(1, 2) = Math.Round(rows.Average(Function(r) r.Opening), 2)
            grdGT.Float(1, 3) = Math.Round(rows.Average(Function(r) r.Closing), 2)
            grdGT.Float(1, 4) = Math.Round(rows.Average(Function(r) r.Net), 2)
        End If
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Monthly Fund Flow"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
