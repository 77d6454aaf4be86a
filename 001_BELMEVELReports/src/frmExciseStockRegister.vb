#Region "Imports"
Imports DevExpress.XtraReports.UI
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Format
Imports Syncfusion.Windows.Forms
Imports BELMEVEL.ColorScheme
Imports BELMEVEL.Reports.Dialogs
#End Region


''' <summary>
''' Excise stock register screen with a detail grid, grd, and a grand-total grid, grdGT, both
''' declared WithEvents so the Handles clauses below can bind to them.
''' </summary>
<Serializable(), ColorSchemeAttribute(ENUM_COLORSCHEME.AERO)> Public Class frmExciseStockRegister
    Inherits BaseReports
    Implements ICustomizable, BELMEVEL.IReportForm, IWindowID

    Dim DisplayOptions As ParamExciseStockRegister
    Dim ds As DataSet
    Dim dt, dtExciseDuty As DataTable
    Dim sSql As String
    Dim count As Integer
    Dim bShowInReport As Boolean
#Region "Variabled that holds the minimum no of columns that varies depending upon 'NatureOfPurchase'"
    Dim TotalExciseAssassableValue As Decimal
    Dim TotalExciseDutyAmount As Decimal
    Dim TotalReceiptQty As Decimal
    Dim TotalReceiptAssValue As Decimal
    Dim TotalReceiptDutyPerUnit As Decimal
    Dim TotalReceiptTotDuty As Decimal
    Dim TotalReceiptCessPerUnit As Decimal
    Dim TotalReceiptTotCess As Decimal
#End Region
    ''' <summary>
    ''' Grid column indices, each set explicitly and starting at 1 because column 0 of a Syncfusion
    ''' grid is the row header. IssuedQty and its duty and cess totals sit at 13 to 15.
    ''' </summary>
    Private Enum ECOL
        SlNo = 1
        InvoiceNo_Date = 2
        Name_Address_Supplier = 3
        NatureOfPurchase = 4
        Qty = 5
        Rate = 6
        AssessableValue = 7
        DutyPerUnit = 8
        TotalDuty = 9
        CessPerUnit = 10
        TotalCess = 11
        DutyDetails = 12
        IssuedQty = 13
        TotalDuty_Issue = 14
        TotalCess_Issue = 15
    End Enum

    Private Const RelationParentChild As String = "Parent-Child"
    Private Const RelationParentParent1 As String = "Parent-Parent1"
    Private htExciseColumn As Hashtable
    Private htTotalAssassableValue As Hashtable
    Private htTotalExciseDuty As Hashtable
    Dim startRow As Integer

    Public Sub New()
        MyBase.New()

    End Sub

    Private Sub Customize()

    End Sub
    Private Function GetStockItemName() As String
        Return Nothing
    End Function
    Private Sub InitialiseGrdDetNew()

    End Sub
    Private Sub AppendColumns(ByVal rowindex As Integer)

    End Sub
    Private Sub PutGrandTotal()

    End Sub
    Private Sub PutGrandTotalNew()

    End Sub

    Private Sub FillDataNew1()

    End Sub
    Private Sub PutColumnBorders()

    End Sub

    ''' <summary>
    ''' A call with no argument or a String argument binds to this overload rather than the Object
    ''' one, since VB prefers the narrower parameter type.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub
    ''' <summary>
    ''' The DisplayOptions parameter shadows the field of the same name, so inside this function the
    ''' field is reachable only as Me.DisplayOptions.
    ''' </summary>
    Private Function FillDataset(ByVal DisplayOptions As ParamExciseStockRegister) As DataSet
        Return Nothing
    End Function
    Private Function FillDatasetPurchaseRegister(ByVal DisplayOptions As ParamExciseStockRegister) As DataSet
        Return Nothing
    End Function
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if attached with AddHandler. The same holds for the
    ''' Resize and form KeyDown handlers below.
    ''' </summary>
    Private Sub frmExciseStockRegister_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub frmExciseStockRegister_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

    Private Sub frmExciseStockRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport

    End Sub

    ''' <summary>
    ''' Private, yet it implements ICustomizable.ShowCustomize, so it is reachable only through an
    ''' ICustomizable reference. selectControl is ByRef, so the caller's variable can be replaced.
    ''' </summary>
    Private Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, _
        Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub
    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport

    End Sub
    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
        Return Nothing
    End Function
    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
        Return Nothing
    End Function
    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function
    Public Overloads Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Return Nothing
    End Function

#Region "XML Overrides"

    Protected Overloads Overrides Function GetXML() As String
        Return Nothing
    End Function
#End Region

End Class

#Region "Parameter Class"
<Serializable()> Public Class ParamExciseStockRegister
    Inherits ReportOptionsBase
    Implements IParamExciseStockRegister
    Private mStockItemID As Integer

    Public Sub New()
    End Sub
    Public Overrides Sub Reset()
    End Sub
    Public Property StockItemID() As Integer Implements IParamExciseStockRegister.StockItemID
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

End Class
#End Region
