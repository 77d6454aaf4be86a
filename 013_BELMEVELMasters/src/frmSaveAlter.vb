''' <summary>
''' Asks how to save an altered entry: Save over it, Save As a new entry under the name typed,
''' or Cancel.
''' </summary>
Public Class frmSaveAlter
    Inherits Form

    Private ReadOnly txtNewName As New TextBox With {.Left = 12, .Top = 12, .Width = 260}
    Private ReadOnly btnSave As New Button With {.Text = "Save", .Left = 12, .Top = 44, .DialogResult = DialogResult.OK}
    Private ReadOnly btnSaveAs As New Button With {.Text = "Save As", .Left = 102, .Top = 44, .DialogResult = DialogResult.Yes}
    Private ReadOnly btnCancel As New Button With {.Text = "Cancel", .Left = 192, .Top = 44, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Save"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(284, 80)
        Controls.AddRange(New Control() {txtNewName, btnSave, btnSaveAs, btnCancel})
        AcceptButton = btnSave
        CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Shows the dialog and gives back the choice; Save As carries the name typed.
    ''' </summary>
    Public Shared Function SaveDialog() As UtilityLibrary.FromSaveAlter
        Dim ret As New UtilityLibrary.FromSaveAlter
        Using dlg As New frmSaveAlter
            Select Case dlg.ShowDialog()
                Case DialogResult.OK
                Case DialogResult.Yes
                    ret.SaveAs = True
                    ret.NewName = dlg.txtNewName.Text
                Case Else
                    ret.Cancel = True
            End Select
        End Using
        Return ret
    End Function
End Class
