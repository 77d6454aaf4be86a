''' <summary>
''' Whether the logged-in user may do an activity a report offers (named "Screen.Activity", e.g.
''' "FormReconcilation.CheckMark"), read from the open company's window security: the activity
''' name is the window id looked up in the company's security (CompanyAccount.GetSecurity).
''' </summary>
Public Class UserActivityDetails
    ''' <summary>The message shown when an activity is refused.</summary>
    Public ReadOnly Property ActivityDenied() As String
        Get
            Return "You do not have the rights for this activity. Contact the administrator."
        End Get
    End Property

    ''' <summary>
    ''' -1 when the company's security lets the user change what the activity changes (alter
    ''' rights); 0 when it refuses, or when no company is open to ask.
    ''' </summary>
    Public Function CheckActValue(ByVal activity As String) As Integer
        If Singleton.BELMEVELInstance Is Nothing OrElse Singleton.BELMEVELInstance.Company Is Nothing Then Return 0
        Dim info As ISecurityInfo = Singleton.BELMEVELInstance.Company.GetSecurity(activity)
        If info IsNot Nothing AndAlso info.AllowAlter Then Return -1
        Return 0
    End Function
End Class
