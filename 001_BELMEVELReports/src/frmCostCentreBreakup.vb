''' <summary>
''' The cost centre break-up window (window WID.Reports.CostCentres.CostCentreBreakUp, options
''' dialog DlgCRCostCentreBreakup): each cost centre (or the one its options name) with the
''' ledgers whose lines were allocated to it over the period, their debits and credits, and the
''' totals below (DALCostCentre.GetAllocations).
''' </summary>
Public Class frmCostCentreBreakup
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamCostCentre
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Cost Centre Break-up"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.CostCentres.CostCentreBreakUp
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamCostCentre With {.CostCentre = "", .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamCostCentre)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim lines As IEnumerable(Of DataRow) = New DALCostCentre().GetAllocations(DisplayOptions.StartDate, DisplayOptions.EndDate).Select().
            Where(Function(r) String.IsNullOrEmpty(DisplayOptions.CostCentre) OrElse r("CostCentre").ToString() = DisplayOptions.CostCentre)
        FillNamedAmounts(grd, grdGT, lines, "CostCentre", "Ledger")
        Text = GetReportTitle()
    End Sub

    ''' <summary>
    ''' Puts lines into grd grouped by the column outer, each with the rows of the column inner under
    ''' it, their debits and credits summed, and the totals into grdGT.
    ''' </summary>
    Friend Shared Sub FillNamedAmounts(ByVal grd As GridExtensions.MyGridControl, ByVal grdGT As GridExtensions.MyGridControl, ByVal lines As IEnumerable(Of DataRow), ByVal outer As String, ByVal inner As String)
        grd.RowCount = 0
        grd.ColCount = 3
        grd.Alpha(0, 1) = "Particulars"
        grd.Alpha(0, 2) = "Debit"
        grd.Alpha(0, 3) = "Credit"
        grd.ColWidth(1) = 220
        For Each g As IGrouping(Of String, DataRow) In lines.GroupBy(Function(r) r(outer).ToString())
            grd.RowCount += 1
            grd.Alpha(grd.RowCount, 1) = g.Key
            grd.Float(grd.RowCount, 2) = g.Sum(Function(r) CDec(r("Debit")))
            grd.Float(grd.RowCount, 3) = g.Sum(Function(r) CDec(r("Credit")))
            For Each i As IGrouping(Of String, DataRow) In g.GroupBy(Function(r) r(inner).ToString())
                grd.RowCount += 1
                grd.Alpha(grd.RowCount, 1) = "    " & i.Key
                grd.Float(grd.RowCount, 2) = i.Sum(Function(r) CDec(r("Debit")))
                grd.Float(grd.RowCount, 3) = i.Sum(Function(r) CDec(r("Credit")))
            Next
        Next
        grdGT.ColCount = 3
        grdGT.RowCount = 1
        grdGT.Alpha(0, 1) = "Grand Total"
        grdGT.Float(0, 2) = lines.Sum(Function(r) CDec(r("Debit")))
        grdGT.Float(0, 3) = lines.Sum(Function(r) CDec(r("Credit")))
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Cost Centre Break-up" & If(String.IsNullOrEmpty(DisplayOptions.CostCentre), "", ": " & DisplayOptions.CostCentre)
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
