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

    ''' <summary>
    ''' The base screen of the galleries opens with its image lists; its title shows on the
    ''' title button after a space, and Title gives it back as set.
    ''' </summary>
    <Fact>
    Public Sub BaseScreenOpensAndShowsItsTitle()
        Using screen As New BaseScreen
            screen.Show()
            screen.Title = "Masters"

            Dim titleButton = CType(GetType(BaseScreen).GetProperty("ButtonTitle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(screen, Nothing), System.Windows.Forms.Control)
            Assert.Equal(" Masters", titleButton.Text)
            Assert.Equal("Masters", screen.Title)
        End Using
    End Sub
End Class
