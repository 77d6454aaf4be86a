' Lets the user choose one voucher type, or all of them, and a detailed view for the inventory
' extract report, stored in a ParamInventoryExtract object. The constructor checks the options,
' fills the voucher type combo and checkbox through UpdateControls, and records the window ID.
' UpdateReportParameters copies the choices back into that object for GetObjectToSerialize to
' return.
Imports Nini.Config
Imports Nini.Xml
Imports BELMEVEL.Transaction

<Serializable()> _
Public Class DlgCRInventoryExtract
	Inherits BaseDlgReportCustomize
	Implements IReportCustomizeDialog

   Public DisplayOptions As ParamInventoryExtract
   Private sWindowID As String

	Public Sub New(ByVal prop As ParamInventoryExtract, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.eDateTab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
		MyBase.New(strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		' Since the parameter type already fixes the type of prop, this fails only when prop is
		' Nothing.
		If Not TypeOf prop Is ParamInventoryExtract Then
			Throw New ArgumentException("Invalid parameter passed into Inventory Extract Customize dialog")
		End If

		UpdateControls(prop)
		Me.sWindowID = strWindowID
		DisplayOptions = prop

   End Sub

   Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs)
   End Sub

   Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
      Return DisplayOptions
   End Function

   Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
      Return sWindowID
   End Function

   ''' <summary>
   ''' Lists the company's voucher types (all types first) with the options' one selected.
   ''' </summary>
   Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
      Dim options As ParamInventoryExtract = CType(prop, ParamInventoryExtract)
      DisplayOptions = options
      ' A row with ID 0 is unioned ahead of the real types. ORDER BY ID sorts it before any
      ' positive VoucherType_Id, so picking it stores VchType = 0.
      Dim types As DataTable = New DBMisc().GetDataTableSQL("SELECT 0 AS ID, '<All Vouchers>' AS Name UNION ALL SELECT VoucherType_Id, Name FROM VoucherType ORDER BY ID")
      cboVchType.BindDataWithSelect(types.DefaultView, "ID", "Name", True)
      cboVchType.SelectedValue = options.VchType
      chkDetailed.Checked = options.ShowDetailed
   End Sub

   Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
      ' Without a selection the stored VchType stays unchanged. CInt turns the bound ID into the
      ' option value, for example 0 for the all-vouchers row.
      If cboVchType.SelectedValue IsNot Nothing Then DisplayOptions.VchType = CInt(cboVchType.SelectedValue)
      DisplayOptions.ShowDetailed = chkDetailed.Checked
   End Sub
End Class
