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

       Public Function ShowReport(ByVal Name As String, ByVal oParam As Object, Optional ByVal e As eTypeOfObjectToReturn = eTypeOfObjectToReturn.None) As Object

	End Function
#End Region

End Class
