' Declares a report form over grd and grdGT with a fringe-benefit column layout, plus its option
' class ParamFBT. Every interface member here either runs no code or returns Nothing. So
' RefreshReport, UpdateReport and both SetParam overloads leave the grids and options as they are,
' GetGrids returns Nothing, and GetReportTitle and GetDateRange give no text. The handlers wired
' with Handles, for grd's double-click and grdGT's left-column change, also run no code, and the
' other private helpers and event subs are empty too. ParamFBT carries two display flags and a
' window-id value.
#Region "Imports"
Imports BELMEVEL.Reports.Format
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.ColorScheme
#End Region

<Serializable(), ColorSchemeAttribute(ENUM_COLORSCHEME.AERO)> Public Class frmFBT
    Inherits BaseReports
    Implements ICustomizable, BELMEVEL.IReportForm, IWindowID

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' This field is public, so other code can read or replace the options object directly.
    ''' </summary>
    Public DisplayOptions As ParamFBT
    Private data As Reports.Collection.FBT.VoucherData


    ''' <summary>
    ''' Column numbers start at 1 because column 0 is the row header. Later members follow on, so
    ''' SectionCode is 2 and ValueOfFringe is 7.
    ''' </summary>
    Private Enum ECOL
        Particulars = 1
        SectionCode
        ExpenditureAmount
        AmountRecovered
        NettExpenditure
        Percenatage
        ValueOfFringe
    End Enum

    Private Sub Customize()
    End Sub

    Private Sub InitialiseGrid()
    End Sub


    Public Overloads Sub ShowGrid()

    End Sub
    Private Sub FillRows(ByRef rows As Reports.Collection.FBT.VoucherRowCollection)

    End Sub

    Private Sub PutGrandTotal(ByVal data As Reports.Collection.FBT.VoucherData)

    End Sub

    Private Sub frmFBT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub frmFBT_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub frmFBT_KeyDown(ByVal eventSender As Object, ByVal e As KeyEventArgs)
    End Sub
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

    Private Sub GridCellRightClickEvent(ByVal rowindex As Integer)

    End Sub
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

    End Sub
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport

    End Sub
    Private Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, _
          Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam

    End Sub
    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam

    End Sub
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Nothing
    End Function
    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return Nothing
    End Function
    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function
    Public Overloads Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function
#Region "XML Overrides"
    Protected Overloads Overrides Function GetXML() As String
        Return Nothing
    End Function
#End Region

End Class
#Region "Parameter class"
''' <summary>
''' The constructor and Reset set nothing, so both flags start False and sWindowID starts as
''' Nothing.
''' </summary>
<Serializable()> Public Class ParamFBT
    Inherits ReportOptionsBase
    Public ShowFBTDetails As Boolean
    Public ShowSectionCode As Boolean

    Public Sub New()
    End Sub

    Public Overrides Sub Reset()
    End Sub


    ''' <summary>
    ''' This is an auto-implemented property typed Object, so it accepts a value of any type.
    ''' </summary>
    Public Property sWindowID As Object
End Class
#End Region
