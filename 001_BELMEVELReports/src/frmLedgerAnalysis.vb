Imports BELMEVEL.Reports.Collection.TransferAnalysis

''' <summary>
''' The ledger analysis window (window WID.Reports.MovementAnalysis.LedgerAnalysis, options ParamLedgerAnalysis,
''' options dialog DlgCRLedgerAnalysis), laid out as the transfer analysis: the items the vouchers of a ledger bought
''' (purchases) and sold (sales) over the period, with quantity, rate and value (LedgerAnalysisData), and the totals below.
''' </summary>
Public Class frmLedgerAnalysis
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamLedgerAnalysis
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(760, 480)
        Text = "Ledger Analysis"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.MovementAnalysis.LedgerAnalysis
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamLedgerAnalysis With {.ShowPurchases = True, .ShowSales = True, .ShowQty = True, .ShowRate = True, .ShowValue = True})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamLedgerAnalysis)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim data As Data = CType(New LedgerAnalysisData With {.Options = DisplayOptions}.GetData(), Data)
        frmTransferAnalysis.FillGrids(grd, grdGT, data, {"Purchases", "Sales"}, {DisplayOptions.ShowPurchases, DisplayOptions.ShowSales}, {DisplayOptions.ShowQty, DisplayOptions.ShowRate, DisplayOptions.ShowValue})
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Ledger Analysis: " & CStr(New DBMisc().ExecuteQueryReturnField("SELECT Name FROM LEDGER WHERE ID = @p0", DisplayOptions.LedgerID) & "")
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
