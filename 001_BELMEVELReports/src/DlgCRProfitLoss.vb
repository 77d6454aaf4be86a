' Backs the customization dialog of a profit and loss report. The constructor stores the
' ParamProfitLoss and the window ID and sets whether the stock item name appearance combo and its
' label are shown. GetObjectToSerialize returns the stored ParamProfitLoss as the constructor
' received it, since no control values are written into it here.
Option Strict Off

<Serializable()> Public Class DlgCRProfitLoss : Inherits BaseDlgReportCustomize : Implements IReportCustomizeDialog

	Public Sub New(ByVal prop As ParamProfitLoss, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DateTab, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
		MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.
		cboAppearanceOfStkItem.Visible = bShowAppearanceOfName
		lblAppearanceOfStkItem.Visible = bShowAppearanceOfName

		DisplayOptions = prop
		sWindowID = strWindowID
	End Sub

#Region "variables - General"
	Public DisplayOptions As ParamProfitLoss
	Private sWindowID As String
#End Region

	Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
	End Sub

#Region "IReportCustomization Interface Implementation"


	Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize

		' Returns the same object passed to the constructor, or Nothing if the caller passed
		' Nothing.
		Return DisplayOptions

	End Function

	Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
		Return sWindowID
	End Function

	Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

		If TypeOf prop Is ParamProfitLoss Then
		End If

	End Sub

	Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters

		If TypeOf Me.ctlSelectedParamControl Is ParamProfitLoss Then

		End If

	End Sub

#End Region

End Class
