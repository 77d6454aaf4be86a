Imports BELMEVEL
Imports System.Data.SqlClient
Imports BELMEVEL.Transaction
Imports BELMEVEL.DAL
Imports BELMEVEL.Reports.Data

<Serializable()> _
Public Class ReportsFactory

	Private Const MultipleWindows As Boolean = False
	Private Const DEFAULTS As String = "DEFAULT"

	''' <summary>
	''' When the branch check grants access, this returns True without checking the window id.
	''' When it denies access for the generic user, or returns any other result, the decision
	''' falls through to the per-window check on sWID.
	''' </summary>
	Private Function VerifySecurity(ByVal sWID As String) As Boolean
		Dim cResult As License.LicenseInfo = BELMEVEL.License.State.Manager.AccessControl.AuthorizeBranch(Utility.G_CUR_USER, GlobalConstants.SystemParameters)
		Select Case cResult.Result
			Case License.Location.AccessDenied
				If cResult.Message <> GlobalConstants.GENERIC_USER Then
					Utility.ShowInfoMessageDialog(License.Message.DenyAccessContactAdmin, "Access Denied")
					Return False
				End If
			Case License.Location.AccessGranted
				'' allow
				Return True
			Case Else
		End Select

		License.State.Manager.AuditPrincipal.Enterprise_CurrentUserLoggedInUserPrincipal.VerifySecurity(sWID)
		' Only this result decides the outcome. The preceding call's return value is not used.
		Return License.State.Manager.AuditPrincipal.Enterprise_CurrentUserLoggedInUserPrincipal.IsAuthorized(sWID)
	End Function

       Private Sub AccessDenied()
           '' Msg74 = Access denied. Contact Administrator for access control
           Utility.ShowInfoMessageDialog(My.Resources.Messages.Msg74, My.Resources.Global.CAP_NO_PRIVILEGE)
       End Sub

#Region "MultipleForm-SingleForm"
	Public Enum eTypeOfObjectToReturn
		None
		Param
		Report
		Print
		Preview
		Customize
	End Enum

       ''' <summary>
       ''' Opens report Name (this part's window frm &amp; Name, or Name, whose options are Param &amp; Name) over the
       ''' options oParam (Nothing: its saved options) as a window of the main window (App.MainForm),
       ''' a printed report (XtraReport) in its preview;
       ''' e = Param or Report hands back the options or the report window instead of showing it.
       ''' </summary>
       Public Function ShowReport(ByVal Name As String, ByVal oParam As Object, Optional ByVal e As eTypeOfObjectToReturn = eTypeOfObjectToReturn.None) As Object
           Dim t As Type = GetType(ReportsFactory).Assembly.GetTypes().Where(Function(x) (x.Name.Equals("frm" & Name, StringComparison.OrdinalIgnoreCase) OrElse x.Name.Equals(Name, StringComparison.OrdinalIgnoreCase)) AndAlso GetType(IReportForm).IsAssignableFrom(x)).OrderBy(Function(x) x.Name.Length).LastOrDefault()
           If t Is Nothing Then Return Nothing
           Dim report As IReportForm = CType(Activator.CreateInstance(t), IReportForm)
           If oParam Is Nothing Then report.SetParam() Else report.SetParam(oParam)
           If e = eTypeOfObjectToReturn.Param Then Return oParam
           If e = eTypeOfObjectToReturn.Report Then Return report
           If TypeOf report Is DevExpress.XtraReports.UI.XtraReport Then
               report.UpdateReport()
               CType(report, DevExpress.XtraReports.UI.XtraReport).ShowPreview()
               Return report
           End If
           Dim frm As Form = CType(report, Form)
           frm.MdiParent = TryCast(App.MainForm, Form)
           frm.Show()
           report.UpdateReport()
           ' A window that gives itself no caption is titled by its report.
           If frm.Text = "" Then frm.Text = report.GetReportTitle()
           Return report
	End Function
#End Region

End Class
