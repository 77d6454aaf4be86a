''' <summary>
''' The cost category summary window (window WID.Reports.CostCentres.CategorySummary, options
''' dialog DlgCRCostCategory), on the cost centre break-up's pattern: each cost category with its
''' cost centres, what was allocated to them over the period (debits, credits) and the totals.
''' </summary>
Public Class frmCostCategory
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamCostCategory
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Category Summary"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.CostCentres.CategorySummary
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamCostCategory With {.IsCategorySummary = True, .WindowID = WID.Reports.CostCentres.CategorySummary, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamCostCategory)
    End Sub

    Public Overrides Sub UpdateReport()
        frmCostCentreBreakup.FillNamedAmounts(grd, grdGT, New DALCostCentre().GetAllocations(DisplayOptions.StartDate, DisplayOptions.EndDate).Select(), "Category", "CostCentre")
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Category Summary"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
