' Asks for an administrator's password. Button1 closes with OK only when the encrypted text
' matches the Password of any Users row with Admin = 1, and otherwise keeps the dialog open;
' Button2 cancels.
Namespace UI
Public Class DlgPermissionRequest

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>OK gives the permission when the password is an administrator's (Users.Admin).</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The encrypted text goes in as the @p0 argument rather than being spliced into the SQL.
        If cDBMisc.GetDataTableSQL("SELECT UserID FROM Users WHERE Admin = 1 AND Password = @p0", cPublic.Encrypt(TextBox1.Text)).Rows.Count > 0 Then
            Me.DialogResult = DialogResult.OK
        Else
            MessageBox.Show("The password is not an administrator's.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox1.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
End Namespace
