Imports BELMEVEL.Reports.Collection.MonthlyCashFlow

''' <summary>
''' The monthly cash flow window (window WID.Reports.CashFundFlow.MonthlyCash, options dialog
''' DlgCRMonthlyCashFlow), on the cash flow's pattern: what came into and went out of the cash and
''' bank accounts in each month (or quarter, or the whole period) of the options' period, with the
''' nett flow (MonthlyCashFlowData), the totals below and, when the options ask, the averages.
''' </summary>
Public Class frmMonthlyCashFlow
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamMonthlyCashFlow
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 66}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Monthly Cash Flow"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.CashFundFlow.MonthlyCash
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamMonthlyCashFlow With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .Periodicity = Periodicity.Monthly, .chkAverage = True})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamMonthlyCashFlow)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim data As MainRow = CType(New MonthlyCashFlowData With {.DisplayOptions = DisplayOptions}.GetData(), MainRow)
        grd.RowCount = 0
        grd.ColCount = 4
        grd.Alpha(0, 1) = "Particulars" : grd.Alpha(0, 2) = "Inflow" : grd.Alpha(0, 3) = "Outflow" : grd.Alpha(0, 4) = "Nett Flow"
        grd.ColWidth(1) = 200
        For Each r As MonthlyCashFlowRow In data.MonthDetails
            grd.RowCount += 1
            grd.Alpha(grd.RowCount, 1) = r.Particulars
            grd.Float(grd.RowCount, 2) = r.Inflow
            grd.Float(grd.RowCount, 3) = r.OutFlow
            grd.Float(grd.RowCount, 4) = r.NettFlow
        Next
        grdGT.ColCount = 4
        grdGT.ColWidth(1) = 200
        grdGT.RowCount = If(DisplayOptions.chkAverage, 2, 1)
        grdGT.Alpha(0, 1) = "Grand Total"
        grdGT.Float(0, 2) = data.InFlowTotal
        grdGT.Float(0, 3) = data.OutFlowTotal
        grdGT.Float(0, 4) = data.NettFlowTotal
        If DisplayOptions.chkAverage Then
            grdGT.Alpha(1, 1) = "Average"
            grdGT.Float(1, 2) = data.AverageInflow
            grdGT.Float(1, 3) = data.AverageOutFlow
            grdGT.Float(1, 4) = data.AverageInflow - data.AverageOutFlow
        End If
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Monthly Cash Flow"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
