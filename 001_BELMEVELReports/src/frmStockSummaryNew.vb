Option Strict Off
Option Explicit On 

Imports GridExtensions
Imports BELMEVEL.Reports.Collection.StockSummary
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.BaseReports
Imports Utility

<Serializable()> _
<BELMEVEL.ColorSchemeAttribute(BELMEVEL.ENUM_COLORSCHEME.BLUE)> _
Partial Public Class frmStockSummaryNew
	Inherits BaseReports
	Implements Global.BELMEVEL.IReportForm, Global.BELMEVEL.IWindowID

#Region "Declarations"
	Private DisplayOptions As ParamStockSummary

	''' <summary>
	''' Separate from the constant lStartCol below; this field can change at run time while
	''' lStartCol stays fixed at 1.
	''' </summary>
	Private iStartCol As Integer
	''' <summary>
	''' Row and column start are constants, so moving where the data begins means changing them
	''' here.
	''' </summary>
	Private Const lStartCol As Integer = 1
	Private Const lStartRow As Integer = 1

	' Important variable to jump to a row in grid
	Private iDataRow As Integer

	' All the total
	Private OpQuantityTotal, OpValueTotal, OuQuantityTotal, OuValueTotal, InQuantityTotal As Decimal
	''' <summary>
	''' Continues the totals declared above; Decimal keeps summed quantities and values free of
	''' binary floating-point rounding.
	''' </summary>
	Private     InValueTotal, ClQuantityTotal, ClValueTotal As Decimal

	Private consumptionTotal, transferTotal As Decimal  'Total for outward values
	Private consumptionQtyTotal, transferQtyTotal As Decimal    'Total for outward quantity

	'Following variable is used to check whether to show all qty in one symbol or multiple symbol
	Private bSameSymbol As Boolean
	Private sSameSymbol As String

	Private iDecimalPlaces As Integer
	Private flag As Boolean


#End Region

	''' <summary>
	''' A value type, so assigning it copies the fields and changing a copy leaves the original
	''' untouched. A default instance has GodownID 0 and BatchName Nothing.
	''' </summary>
	<Serializable()> _
	Private Structure Godown_Batch
		Public GodownID As Int32
		Public BatchName As String

		Public Sub New(ByVal godownIDValue As Int32, ByVal batchNameValue As String)
		End Sub
	End Structure

#Region " Windows Form Designer generated code "

	Sub New()
		' The base form is constructed before anything this form sets up.
		MyBase.New()
	End Sub

#End Region


	Public Function GetWindowID() As String Implements Global.BELMEVEL.IWindowID.GetWindowID
	End Function

	Public Sub RefreshReport(ByVal sender As Object) Implements Global.BELMEVEL.IReport.RefreshReport

	End Sub

	Public Sub ShowCustomize(ByVal eTab As Global.BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements Global.BELMEVEL.ICustomizable.ShowCustomize

	End Sub

	Public Function GetDateRange() As String Implements Global.BELMEVEL.IReport.GetDateRange

	End Function
	Public Function GetGridMergeOrder() As Boolean() Implements Global.BELMEVEL.IReport.GetGridMergeOrder
	End Function

	Public Function GetGrids() As GridControl() Implements Global.BELMEVEL.IReport.GetGrids
	End Function

	Public Function GetReportTitle() As String Implements Global.BELMEVEL.IReport.GetReportTitle

	End Function

	Public Sub ResizeToFit() Implements Global.BELMEVEL.IReportForm.ResizeToFit
	End Sub

	Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements Global.BELMEVEL.IReportForm.SetParam
	End Sub

	Public Overloads Sub SetParam(ByVal Options As Object) Implements Global.BELMEVEL.IReportForm.SetParam
	End Sub

	Public Sub UpdateReport() Implements Global.BELMEVEL.IReportForm.UpdateReport

	End Sub

	Private Sub Customize()

	End Sub

	''' <summary>
	''' The parameter bSameSymbol shadows the field of the same name, so inside this method the name
	''' means the argument, which is False when omitted.
	''' </summary>
	Private Sub SetGridStyle(Optional ByVal bSameSymbol As Boolean = False)

	End Sub

	Private Sub PrepareGridHeader()

	End Sub

	''' <summary>
	''' lCol is passed ByRef, so any change the method makes to it is seen by the caller's variable.
	''' </summary>
	Private Sub PutHeader(ByVal sInOut As String, ByVal lRow As Integer, ByRef lCol As Integer, Optional ByVal bShowConsumption As Boolean = False)

	End Sub

	Private Sub PutBorders()

	End Sub

#Region " Fill Data into Grid "
	''' <summary>
	''' rowIndex, col and column are ByRef, so the caller sees any change made to them here.
	''' </summary>
	Private Sub FillColumn(ByRef rowIndex As Int32, ByRef col As Int32, ByRef column As Global.BELMEVEL.Reports.Collection.StockSummary.Column, ByVal row As Global.BELMEVEL.Reports.Collection.StockSummary.Row, ByVal FormatStyle As GridExtensions.Formatting, Optional ByVal bShowConsumption As Boolean = False)

	End Sub
	''' <summary>
	''' startRow defaults to -1 when the caller does not pass it.
	''' </summary>
	Private Sub FillRows(ByRef rows As Global.BELMEVEL.Reports.Collection.StockSummary.RowCollection, ByRef level As Int32, Optional ByVal startRow As Int32 = -1)

	End Sub
#End Region

	Private Sub frmStockSummaryNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub

	Private Sub frmStockSummaryNew_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub


	Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

	End Sub

	Private Sub frmStockSummaryNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
	End Sub

	Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

	End Sub

	Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

	End Sub


	Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Int32)

	End Sub


	''' <summary>
	''' This overload takes the symbol and decimal places directly; the other overload takes a row
	''' instead.
	''' </summary>
	Private Function GetFormattedQty(ByVal symbol As String, ByVal decimalPlaces As Int32, ByVal value As Decimal) As String

	End Function

	Private Function GetFormattedQty(ByVal row As Global.BELMEVEL.Reports.Collection.StockSummary.Row, ByVal value As Decimal) As String

	End Function
	Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

    Private Function GetGroupName() As String

    End Function

	Private Function GetGodownName() As String

	End Function

End Class
