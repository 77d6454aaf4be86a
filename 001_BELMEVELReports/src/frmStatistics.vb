Option Strict Off
Option Explicit On
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Grouping
Imports APPLICATION
Imports BELMEVEL
<Serializable(), ColorScheme(ENUM_COLORSCHEME.Tabcolor)> Partial Public Class frmStatistics
    Implements IReportForm
    Implements IWindowID

    ''' <summary>
    ''' Holds the start row and column. Like DisplayOptions, it is not assigned in this form and
    ''' starts as Nothing.
    ''' </summary>
    Public Local As ParamLocalStatistics
    Public DisplayOptions As ParamStatistics

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This must follow InitializeComponent, which is where grd is created; before that call
        ' grd is Nothing.
        Me.grd.ContextMenu = CreateContextMenu()
        'Add any initialization after the InitializeComponent() call.
    End Sub

#Region " Code Added by Controller "
#Region "Form_Event"
    Private Sub frmStatistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub frmStatistics_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    Private Sub GetAbbrAndName(ByVal id As Integer, ByRef Abbr As String, ByRef Name As String)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub
#End Region
#End Region
    Private Sub BELMEVEL_ICustomizable_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ShowCustomizeDlg(eTab, iUserTabIndex, selectControl)
    End Sub
    ''' <summary>
    ''' DisplayOptions must be assigned by the caller first, or reading WindowID fails on Nothing.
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

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Me.Text
    End Function

    ''' <summary>
    ''' Returns an empty string, so the host gets no date range for this report.
    ''' </summary>
    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return ""
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    ''' <summary>
    ''' Only grd is returned, although the designer also places grdGT in the panel.
    ''' </summary>
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return New GridControl() {Me.grd}
    End Function

    Private Sub frmStatistics_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Protected Overrides Function GetXML() As String

    End Function

End Class

#Region "Parameter Class"
''' <summary>
''' Unlike ParamReceiptAndPayment, the constructor does not set WindowID, so it stays Nothing until
''' assigned.
''' </summary>
<Serializable()> Public Class ParamStatistics
    Inherits ReportOptionsBase
    Implements IParamStatistics

    Private mWindowID As String
    Public Property WindowID() As String Implements IParamStatistics.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Reset()

    End Sub

End Class
''' <summary>
''' Both fields default to 0 until set.
''' </summary>
<Serializable()> Public Class ParamLocalStatistics
    Public StartCol As Integer
    Public Startrow As Integer
End Class
#End Region
