''' <summary>
''' Asks for the name a copy of a master is saved under (Save As): the current name is offered;
''' OK returns DialogResult.OK with the name in NewName.
''' </summary>
Public Class frmSaveAs
    Inherits Form

    Private ReadOnly txtNewName As New TextBox
    Private ReadOnly btnOK As New Button
    Private ReadOnly btnCancel As New Button

    Public Sub New(ByVal currentName As String)
        Text = "Save As"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        ClientSize = New Size(300, 90)
        Dim lbl As New Label With {.Text = "New name", .Location = New Point(10, 14), .AutoSize = True}
        txtNewName.SetBounds(80, 10, 210, 20)
        txtNewName.Text = currentName
        btnOK.Text = "OK"
        btnOK.SetBounds(134, 52, 75, 25)
        btnOK.DialogResult = DialogResult.OK
        btnCancel.Text = "Cancel"
        btnCancel.SetBounds(215, 52, 75, 25)
        btnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {lbl, txtNewName, btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub

    Public ReadOnly Property NewName() As String
        Get
            Return txtNewName.Text.Trim()
        End Get
    End Property
End Class
