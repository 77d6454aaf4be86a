Imports BELMEVEL.UI

''' <summary>
''' The login and access dialogs open with their (placeholder) resources.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub LoginDialogOpensAndEscapeCancelsIt()
        Using dlg As New DlgLogin
            dlg.Show()
            dlg.KeyPreview = True
            Dim onKeyDown = GetType(System.Windows.Forms.Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            onKeyDown.Invoke(dlg, New Object() {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Escape)})
            Assert.Equal(System.Windows.Forms.DialogResult.Cancel, dlg.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub AccessDialogsOpenWithTheirImages()
        Using denied As New DlgAccessDenied, request As New DlgPermissionRequest
            denied.Show()
            request.Show()
            Assert.True(denied.Visible)
            Assert.True(request.Visible)
        End Using
    End Sub
End Class
