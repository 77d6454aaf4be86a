' Lets the user pick one account group for the group interest report, and carries that choice in a
' ParamGroupInterest options object. The constructor checks the options, fills the group combo
' from the Group table through UpdateControls, and keeps the window ID. UpdateReportParameters
' later copies the combo selection back into the same object, and GetObjectToSerialize returns
' that object for saving. InitializeComponent must create the controls before UpdateControls uses
' the combo.
Imports Nini.Config
Imports Nini.Xml

Imports BELMEVEL.Transaction
Imports BELMEVEL.SmartList

<Serializable()> _
Public Class DlgCRGroupInterest
	Inherits BaseDlgReportCustomize
	Implements IReportCustomizeDialog

	Public DisplayOptions As ParamGroupInterest
	Private sWindowID As String

	Public Sub New(ByVal prop As ParamGroupInterest, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.eDateTab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
		MyBase.New(strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		' The parameter is already typed as ParamGroupInterest, so this check fails only when prop
		' is Nothing. It rejects a missing options object before UpdateControls reads
		' ParentGroupID from it.
		If Not TypeOf prop Is ParamGroupInterest Then
			Throw New ArgumentException("Invalid parameter passed into Group Interest Customize dialog")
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

	''' <summary>Lists the account groups with the options' group selected.</summary>
	Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
		DisplayOptions = CType(prop, ParamGroupInterest)
		cboGroupName.BindDataWithSelect(New DBMisc().GetDataTableSQL("SELECT GroupID, Name FROM [Group] ORDER BY Name").DefaultView, "GroupID", "Name", True)
		cboGroupName.SelectedValue = DisplayOptions.ParentGroupID
	End Sub

	Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
		' With no selection, the previous ParentGroupID is kept rather than cleared.
		If cboGroupName.SelectedValue IsNot Nothing Then DisplayOptions.ParentGroupID = CInt(cboGroupName.SelectedValue)
	End Sub

	Private Sub FillSortingCombo()
	End Sub

	Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
	End Sub
End Class
