' Backs the customization dialog of a stock summary report by moving settings between a
' ParamStockSummary and the dialog's controls: the all-items, show-quantity and expand-all check
' boxes, the stock item name appearance combo and the stock group combo. On load, the group combo
' is filled from the database through GroupQuery and the appearance combo from a device data
' table. UpdateControls loads a parameter object into the controls. GetObjectToSerialize writes
' the controls back into DisplayOptions, the object the constructor received, and returns it, and
' GetReportWindowID returns the window ID given at construction.
Option Strict Off

Imports BELMEVEL.UI.Controls
Imports WCLcs.clsGrid

<Serializable()> Public Class DlgCRPhysicalInventoryWorksheet : Inherits BaseDlgReportCustomize : Implements IReportCustomizeDialog

	Public Sub New(ByVal prop As ParamStockSummary, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DateTab, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByVal selectControl As Object = Nothing)
		MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		DisplayOptions = prop
		sWindowID = strWindowID
	End Sub

#Region "variables - General"
	Public DisplayOptions As ParamStockSummary
	Private sWindowID As String
	''' <summary>The stock groups the group list offers, under the top level (Primary, 0) that holds them all.</summary>
	Private Const GroupQuery As String = "SELECT 0 AS GroupID, 'Primary' AS Name UNION ALL SELECT StockGroupID, Name FROM StockGroup"
#End Region

#Region "Update Controls - Interface Implementation"

	Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

		If TypeOf prop Is ParamStockSummary Then
			Dim param As ParamStockSummary = CType(prop, ParamStockSummary)

			XpCheckBox1.Checked = BaseUtilities.IsOn(param.IsAllItems)
			chkShowQty.Checked = BaseUtilities.IsOn(param.IsShowQty)
			chkExpandAllLevels.Checked = BaseUtilities.IsOn(param.IsExpand)
			cboAppStkItemName.SelectedValue = param.AppearanceOfStockItemNames
			' The group list is reloaded first so that the combo holds rows whose group IDs the
			' stored value can be matched against.
			FillGroupCombo()
			cboGroup.SelectedValue = param.Group

		End If
	End Sub

	Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
		If TypeOf ctlSelectedParamControl Is ParamStockSummary Then
			Dim param As ParamStockSummary = CType(ctlSelectedParamControl, ParamStockSummary)

			param.IsShowQty = chkShowQty.Checked
			param.IsExpand = chkExpandAllLevels.Checked
			' With Option Strict Off, CInt of an empty selection (Nothing) yields 0, so no
			' selection stores 0 here.
			param.AppearanceOfStockItemNames = CInt(cboAppStkItemName.SelectedValue)
			param.Group = CInt(cboGroup.SelectedValue)
		End If
	End Sub
#End Region

	Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		FillGroupCombo()
		FillComboAppearanceofStockItemName()

	End Sub

	''' <summary>
	''' Copies all five control values into DisplayOptions and returns that same object, so
	''' DisplayOptions must have been set by the constructor or the first assignment throws a
	''' NullReferenceException.
	''' </summary>
	Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
		DisplayOptions.IsAllItems = XpCheckBox1.Checked
		DisplayOptions.IsShowQty = chkShowQty.Checked
		DisplayOptions.IsExpand = chkExpandAllLevels.Checked
		DisplayOptions.AppearanceOfStockItemNames = CInt(cboAppStkItemName.SelectedValue)
		DisplayOptions.Group = CInt(cboGroup.SelectedValue)

		Return DisplayOptions
	End Function

	Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
		Return sWindowID
	End Function

	Private Sub FillComboAppearanceofStockItemName()
		Dim table As DataTable = BaseForm.GetDeviceDataSet(DbConstants.APP_CONFIG_APPEARANCE_TABLE)
		cboAppStkItemName.DataSource = table
		cboAppStkItemName.BoundMember = DbConstants.ROW_ID
	End Sub

	Private Sub FillGroupCombo()
		Dim DsGroups As DataSet
		DsGroups = BaseForm.GetDbData(GroupQuery)
		Me.cboGroup.DataSource = DsGroups.Tables(0)
		' SelectedIndex 0 picks the first returned row before the member bindings are set, and
		' UpdateControls replaces it right after the fill with the stored group.
		Me.cboGroup.SelectedIndex = 0
		Me.cboGroup.BoundMember = DbConstants.GRP_ID
		Me.cboGroup.DisplayMember = DbConstants.GROUP_NAME
		Me.cboGroup.ValueMember = DbConstants.GRP_ID
	End Sub

	Private Sub XpCheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

	End Sub
End Class
