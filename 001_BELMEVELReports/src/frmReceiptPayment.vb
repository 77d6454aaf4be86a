Option Strict Off
Option Explicit On
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL
<Serializable(), ColorScheme(ENUM_COLORSCHEME.Tabcolor)> Partial Public Class frmReceiptAndPayment
    Implements IReportForm
    Implements IWindowID
    Public DisplayOptions As ParamReceiptAndPayment
    Private data As BELMEVEL.Reports.Collection.BalanceSheet.Data
    Dim iStartCol As Integer
    Dim dStartrow As Integer
    Dim iTotalCol As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Customize()
        ' This must follow Customize, because Customize replaces grd with a new grid; set earlier,
        ' the menu would stay on the discarded instance.
        Me.grd.ContextMenu = CreateContextMenu()

    End Sub

#Region " Code Added by Controller "
#Region "Helper_Function"
    ''' <summary>
    ''' Builds both grids in code and adds them to the panel. The designer file for this form
    ''' creates no grid.
    ''' </summary>
    Public Sub Customize()
        grdGT = New GridExtensions.MyGridControl
        grd = New GridExtensions.MyGridControl

        pnlGridContainer.Controls.Add(grdGT)
        pnlGridContainer.Controls.Add(grd)

        ' Only grd gets a dock style here; grdGT keeps its default placement.
        grd.Dock = DockStyle.Bottom
        ' For any other window ID the title stays as loaded from resources. GetReportTitle returns
        ' this text.
        If Me.Get_WindowID = INT_WINDOW_ID.RECEIPT_PAYMENT Then
            Me.Text = "Receipt And Payment"
        End If
    End Sub

    Private Sub ShowGridNew()

    End Sub
    Private Sub FillXmlData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal amountCol As Integer, ByVal perCol As Integer, ByVal rows As BELMEVEL.Reports.Collection.BalanceSheet.RowCollection, ByRef level As Integer)

    End Sub
#End Region
#Region "Form_Event"

    Private Sub frmProfitLoss_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ShowGridNew()
    End Sub
    Private Sub frmProfitLoss_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub
    Private Sub frmProfitLoss_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize


    End Sub
    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        ' SendKeys queues F2 for whichever control holds focus when the key is processed.
        SendKeys.Send("{F2}")
    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)


    End Sub
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub
#End Region
    ''' <summary>The number this window knows itself by.</summary>
    Private Function Get_WindowID() As INT_WINDOW_ID
        Return INT_WINDOW_ID.RECEIPT_PAYMENT
    End Function

    Public Sub RefreshReport(ByVal sender As Object) Implements BELMEVEL.IReportForm.RefreshReport

    End Sub
#End Region
    Private Sub BELMEVEL_ICustomizable_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ShowCustomizeDlg(eTab, iUserTabIndex, selectControl)
    End Sub
    ''' <summary>
    ''' DisplayOptions starts as Nothing and is not assigned in this form, so the caller must set it
    ''' before this is called.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return DisplayOptions.WindowID
    End Function
    ''' <summary>
    ''' fileName is not used; this overload only calls SetDataTable.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        SetDataTable()
    End Sub
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return ""
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    ''' <summary>
    ''' Only grd is handed to the host; grdGT is not included.
    ''' </summary>
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return New GridControl() {Me.grd}
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Me.Text
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

    ''' <summary>
    ''' Always reports False, and the setter discards any value assigned.
    ''' </summary>
    Public Overrides Property [AllowDrop]() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Protected Overrides Function GetXML() As String

    End Function
End Class

#Region "Parameter Class"
<Serializable()> Public Class ParamReceiptAndPayment
    Inherits ReportOptionsBase

    Public Sub New()
        MyBase.New()
        ' WindowID comes from the collection entry for RECEIPT_PAYMENT and is set before SetName
        ' runs.
        WindowID = WindowIDCollection.FindIWI(INT_WINDOW_ID.RECEIPT_PAYMENT)
        SetName()
    End Sub

    Public Overrides Sub Reset()

    End Sub

    Public Property WindowID As Object

    ''' <summary>Names the options after their window: the title the report is shown and printed with.</summary>
    Private Sub SetName()
        Title = "Receipt And Payment"
    End Sub
End Class
#End Region
