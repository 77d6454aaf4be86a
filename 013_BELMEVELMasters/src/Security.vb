Namespace Global.BELMEVEL
    ''' <summary>
    ''' Applies the user's access to a screen of the open company when it starts, and asks for the
    ''' key of a copy.
    ''' </summary>
    Public Class Security

        ''' <summary>
        ''' Looks up the user's access to the screen (by its multi-user security ID). A screen the
        ''' user may not see is closed; otherwise the screen's features are set (FeaturesChanged:
        ''' it fills its lists) and, when write access is asked for but not granted, its controls
        ''' are locked.
        ''' </summary>
        Public Sub InitSecurity(ByVal screen As IMultiUserSecurity, ByVal type As Enumerations.SecurityTypes)
            Dim info As ISecurityInfo = Nothing
            If Singleton.BELMEVELInstance IsNot Nothing AndAlso Singleton.BELMEVELInstance.Company IsNot Nothing Then
                info = Singleton.BELMEVELInstance.Company.GetSecurity(CStr(CInt(screen.GetMultiUserSecurityID())))
            End If
            Dim frm As Form = TryCast(screen, Form)
            If info IsNot Nothing AndAlso Not info.AllowDisplay Then
                If frm IsNot Nothing Then frm.BeginInvoke(New MethodInvoker(AddressOf frm.Close))
                Return
            End If
            Dim features As ITrackFeatures = TryCast(screen, ITrackFeatures)
            If features IsNot Nothing Then features.FeaturesChanged()
            If info IsNot Nothing AndAlso type = Enumerations.SecurityTypes.ReadWrite AndAlso Not (info.AllowAlter OrElse info.AllowCreate) AndAlso frm IsNot Nothing Then
                For Each ctl As Control In frm.Controls
                    ctl.Enabled = False
                Next
            End If
        End Sub

        ''' <summary>
        ''' Asks for the key of the copy of wkUnit that Save As makes; OK with the key typed, Cancel
        ''' when nothing was typed.
        ''' </summary>
        Public Shared Function RequestNewMasterKey(ByVal pForm As Form, ByRef pNewMasterKey As String, ByVal wkUnit As Object) As DialogResult
            pNewMasterKey = InputBox("Key of the copy", pForm.Text)
            Return If(String.IsNullOrEmpty(pNewMasterKey), DialogResult.Cancel, DialogResult.OK)
        End Function
    End Class
End Namespace
