' Request shows a notice, then opens DlgPermissionRequest and sets this dialog's result to OK only
' when that dialog returns OK; the OK button just closes.
Namespace UI
Public Class DlgAccessDenied
    Inherits BELMEVEL.UI.BaseDialogs

    ''' <summary>The administrator gives the permission with their password (DlgPermissionRequest).</summary>
    Private Sub ButtonRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRequest.Click
        Dim sMsg As String
        sMsg = "Please contact your System Administrator, Your request will be considered by him."
        MessageBox.Show(sMsg, "Access Denied")
        ' Using disposes the request dialog once it returns, whatever its result.
        Using dlg As New DlgPermissionRequest
            If dlg.ShowDialog(Me) = DialogResult.OK Then Me.DialogResult = DialogResult.OK
        End Using
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

End Class
End Namespace
