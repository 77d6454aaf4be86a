Option Strict On
Option Explicit On 

Imports GridExtensions
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Collection.StockQuery
Imports Utility

<System.Serializable()> _
<BELMEVEL.ColorSchemeAttribute(BELMEVEL.ENUM_COLORSCHEME.BLUE)> _
Partial Public Class frmStockQueryReport
	Inherits BaseReports
	Implements Global.BELMEVEL.IReportForm, Global.BELMEVEL.IWindowID
	''' <summary>
	''' Values start at 1, not 0.
	''' </summary>
	Private Enum ECOL
		COL1 = 1
		COL2 = 2
		COL3 = 3
		COL4 = 4
		COL5 = 5
		COL6 = 6
		COL7 = 7
		COL8 = 8
	End Enum

	Private DisplayOptions As ParamStockQuery
	Private lTotQtyforItemofSameGroup As Integer
	Private sTotalQtySymbol As String
	Private lCategoryID As Integer
	Private lGroupID As Integer
	Private sDateSQL As String
	Private lCostMethod As Integer
	Private sSymbol As String
	Sub New()
	End Sub

	Private Sub frmStockQueryReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub

	Private Sub frmStockQueryReport_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	End Sub
	Private Sub FillGrid()
	End Sub
	Private Sub FillGridGodownBatchDet()
	End Sub
	Private Sub FillGridItemofSameGroup()
	End Sub

	Private Sub Customize()
	End Sub

	Private Sub PutColorline()
	End Sub
	Private Sub GetDataInGrd()
	End Sub
	Private Sub SetStandardSPandCP(ByVal row As StockQueryRow)
	End Sub
	Private Sub ClearDataInCols()
	End Sub
	Private Function IReportForm_GetDefaultExportFileName() As String
	End Function

	Private Function IReportForm_GetReportTitle() As String Implements Global.BELMEVEL.IReportForm.GetReportTitle
	End Function

	Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements Global.BELMEVEL.IReportForm.SetParam
	End Sub

	Public Overloads Sub SetParam(ByVal Options As Object) Implements Global.BELMEVEL.IReportForm.SetParam
	End Sub

	Public Function GetWindowID() As String Implements Global.BELMEVEL.IWindowID.GetWindowID
	End Function

	Public Sub RefreshReport(ByVal sender As Object) Implements Global.BELMEVEL.IReport.RefreshReport
	End Sub
	''' <summary>
	''' Builds the customize dialog for the requested tab and redraws the report only if the user
	''' confirms with OK, so cancelling leaves the grids as they were.
	''' </summary>
	Private Sub ShowCustomize(ByVal eTab As Global.BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements Global.BELMEVEL.ICustomizable.ShowCustomize
		Dim fDlg As New frmCustomizeSmartReports

		' Custom columns are added before the dialog is shown so that they appear in it when it
		' opens.
		Me.AddCustomColumns(eTab, fDlg)

		' Both accumulate flags are combined with Or, so the dialog gets running balances across
		' rows and across columns together.
		fDlg.SetFlags(smaccumulateBalanceRows Or smaccumulateBalanceCols)
		' Zero is the default for iUserTabIndex and means no user tab was given; any other value
		' takes precedence over eTab.
		If iUserTabIndex <> 0 Then
			fDlg.TabControlName = iUserTabIndex
		Else
			fDlg.TabControlName = eTab
		End If
		' UpdateReport runs only on OK; any other dialog result skips the refresh.
		If fDlg.ShowDialog() = DialogResult.OK Then
			Me.UpdateReport()
		End If
	End Sub

	''' <summary>Offers the main grid's columns in the customize dialog, the hidden ones unchecked.</summary>
	Private Sub AddCustomColumns(ByVal eTab As Global.BELMEVEL.eTabIndex, ByVal dlg As frmCustomizeSmartReports)
		For c As Integer = 1 To Grd.ColCount
			dlg.AddColumn(Convert.ToString(Grd(0, c).Text), Not Grd.Cols.IsHidden(c))
		Next
	End Sub

	Private Sub frmStockQueryReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
	End Sub

	Private Sub GrdItemOfSameGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdItemOfSameGroup.KeyDown
	End Sub

	Public Sub ResizeToFit() Implements Global.BELMEVEL.IReportForm.ResizeToFit
	End Sub
	Public Sub UpdateReport() Implements Global.BELMEVEL.IReportForm.UpdateReport
	End Sub

	Public Function GetReportTitle() As String

	End Function

	Public Function GetDateRange() As String Implements Global.BELMEVEL.IReport.GetDateRange
	End Function

	Public Function GetGridMergeOrder() As Boolean() Implements Global.BELMEVEL.IReport.GetGridMergeOrder

	End Function

	Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements Global.BELMEVEL.IReport.GetGrids

	End Function

	Protected Overrides Function GetXML() As String

	End Function
End Class
