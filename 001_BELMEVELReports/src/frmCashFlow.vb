Imports BELMEVEL.Reports.Collection.BalanceSheet

''' <summary>
''' The cash flow window (window WID.Reports.CashFundFlow.Cash, options dialog DlgCRCashFlow):
''' what came into the cash and bank accounts and what went out of them over the options' period,
''' group by group (with their ledgers when ShowDetail), side by side or vertical (CashFlowMergeData),
''' with the totals and the nett flow below.
''' </summary>
Public Class frmCashFlow
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamCashFlow
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 48}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Cash Flow"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.CashFundFlow.Cash
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamCashFlow With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .ShowDetail = True})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamCashFlow)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim data As Data = New CashFlowMergeData With {.DisplayOptions = DisplayOptions}.DoWork()
        frmBalanceSheet.ShowSides(grd, grdGT, data.Left, data.Right, DisplayOptions.ShowDetail, DisplayOptions.ShowVertical, DisplayOptions.ShowPercent)
        grdGT.RowCount = 2
        grdGT.Alpha(1, 1) = "Nett Flow"
        grdGT.Float(1, 2) = data.Nett
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Cash Flow"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
