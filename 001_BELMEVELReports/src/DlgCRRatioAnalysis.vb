' Backs the customization dialog of a ratio analysis report with two check boxes: chkDetailed maps
' to ShowExplanation and chkVertical to ShowVertical. UpdateControls adopts the incoming
' ParamRatioAnalysis as DisplayOptions and shows its flags. UpdateReportParameters copies the
' boxes back into DisplayOptions, and GetObjectToSerialize returns it, so all three work on
' whichever object was last adopted.
Option Strict Off

<Serializable()> Public Class DlgCRRatioAnalysis : Inherits BaseDlgReportCustomize : Implements IReportCustomizeDialog

	Public Sub New(ByVal prop As ParamRatioAnalysis, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DateTab, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByVal selectControl As Object = Nothing)
		MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call .
		DisplayOptions = prop
		sWindowID = strWindowID
	End Sub

#Region "variables - general"

	Public DisplayOptions As ParamRatioAnalysis
	Private sWindowID As String

#End Region

	Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

#Region "Interface Implementations"
	Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
		Return DisplayOptions
	End Function

	Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
		Return sWindowID
	End Function

	Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
		' Does report need any customization updates?
		If TypeOf prop Is ParamRatioAnalysis Then
			' From here on DisplayOptions is the incoming object rather than the one from the
			' constructor, so later writes land in it, while other types leave both the object and
			' the boxes unchanged.
			DisplayOptions = CType(prop, ParamRatioAnalysis)
			chkDetailed.Checked = DisplayOptions.ShowExplanation
			chkVertical.Checked = DisplayOptions.ShowVertical
		End If
	End Sub

	Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
		If TypeOf ctlSelectedParamControl Is ParamRatioAnalysis Then
		End If
		' These writes run whatever ctlSelectedParamControl holds and need DisplayOptions to be
		' non-null.
		DisplayOptions.ShowExplanation = chkDetailed.Checked
		DisplayOptions.ShowVertical = chkVertical.Checked
	End Sub
#End Region

End Class
