Imports BELMEVEL.Reports.Data
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Tools

<Serializable(), BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.ColorVariant3)> _
Partial Public Class frmLetterOfCreditBangladesh
    Inherits BELMEVEL.Reports.BaseReports
    Implements IReportForm, IWindowID
    ''' <summary>
    ''' Named grid column indices, starting at 1.
    ''' </summary>
    Private Enum ECOL As Integer
        Col1 = 1
        Col2 = 2
        Col3 = 3
        Col4 = 4
    End Enum
    Dim DisplayOptions As ParamLetterOfCredit
    Private sSql As String
    Private dt As DataTable

    Public Sub New()
        InitializeComponent()
        ' Replaces the single-space title set in InitializeComponent.
        ReportTitle = ""

    End Sub

    Private Sub Customize()

    End Sub

    Private Sub InitialiseGrid()

    End Sub
    Private Function getLCName() As String
    End Function
    Private Function getLCOpeningDate() As Date
    End Function
    Private Sub FillRows()

    End Sub


    ''' <summary>
    ''' Bound by Handles MyBase.Load, so the method name plays no part.
    ''' </summary>
    Private Sub frmNewPurcandSalesBillPending_Load(ByVal eventSender As System.Object, _
                       ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Bound by Handles MyBase.Resize, so it fires on every resize of this form.
    ''' </summary>
    Private Sub frmNewPurcandSalesBillPending_Resize(ByVal eventSender As System.Object, _
                            ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub frmNewPurcandSalesBillPending_KeyDown(ByVal eventSender As System.Object, _
                        ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub GridCellRightClickEvent(ByVal rowindex As Int32)
    End Sub
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Integer)
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
    End Sub


    ''' <summary>
    ''' Private, so callers can reach it only through ICustomizable.
    ''' </summary>
    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        Customize()
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle

    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Protected Overrides Function GetXML() As String
        Return Nothing
    End Function


End Class
