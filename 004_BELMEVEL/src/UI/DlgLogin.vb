' Login dialog that accepts a user only when the encrypted username and password match a row in
' Users and no live session for that user is recorded in tblActiveUsers. The text goes through
' cPublic.Encrypt before any comparison, so the tables hold encrypted values, and SqlText doubles
' quotes before the value is spliced into SQL. A leftover tblActiveUsers row whose user
' cPublic.IsUserActive reports as inactive is deleted, and the login goes ahead. Escape and the
' Cancel button both close with DialogResult.Cancel.
Imports System.Data.SqlClient
Namespace UI
Public Class DlgLogin
    Inherits BaseDialogs

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubling quotes keeps the value inside the T-SQL string literal, so ab'c becomes ab''c.
        Return Replace(value, "'", "''")
    End Function

    Private Sub DeleteCurrentUserLogin()
        Dim lQuery As String

        lQuery = "Delete From tblActiveUsers Where UserID = " & _
                cDBMisc.ExecuteQueryReturnField("Select UserID from Users where Username = '" & SqlText(cPublic.Encrypt(Me.txtUsername.Text)) & "'")

        cDBMisc.ExecSQLQuery(lQuery)

    End Sub
    
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' AndAlso runs the session check only after the credentials pass, so a wrong password
        ' never deletes a session row.
        If VerifyUserCredentials() = True AndAlso IsUsedAlreadyLogedIn() = False Then
            Me.DialogResult = DialogResult.OK
        Else
            'The message asks the user to try again: the dialog stays open
            Me.DialogResult = DialogResult.None
            Me.txtPassword.Focus()
        End If
    End Sub

    Private Function VerifyUserCredentials() As Boolean
        Dim dt As DataTable

        dt = cDBMisc.GetDataTableSQL("Select UserID, Username, Password from users " & _
                                  "Where Username = '" & SqlText(cPublic.Encrypt(Me.txtUsername.Text)) & "' and " & _
                                  "        Password = '" & SqlText(cPublic.Encrypt(Me.txtPassword.Text)) & "'")

        ' Any returned row counts as a match; the selected columns themselves are not read.
        If dt.Rows.Count > 0 Then
            Return True
        Else
            MessageBox.Show("Account681: Incorrect login User Account? please try again", "Login Account", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

    End Function

    Private Function IsUsedAlreadyLogedIn() As Boolean
        Dim lQuery As String
        Dim dt As DataTable
        Dim UserID As Integer

        lQuery = "Select * " & _
                "From tblactiveusers " & _
                "Where UserID = (Select UserID From Users Where Username = '" & _
                SqlText(cPublic.Encrypt(Me.txtUsername.Text)) & "')"

        dt = cDBMisc.GetDataTableSQL(lQuery)

        ' With no row here the function reaches its end without a Return and yields False, so the
        ' login proceeds.
        If dt.Rows.Count > 0 Then

            ' Only the first row's UserID is checked.
            UserID = DTRow(dt, 0).Item("UserID")

            If cPublic.IsUserActive(UserID) = True Then
                MessageBox.Show("Account669: The Username/User Account is already login on this computer =>> " & cPublic.HostName & "?" & _
                                vbCrLf & _
                                "The user account can only login one time at the same time." & _
                                vbCrLf & _
                                "Plesae enter another user account or logoff the current user account.", "User Account in Use", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Return True
            Else
                ' Removes the row that IsUserActive rejected, and False lets the login go on.
                DeleteCurrentUserLogin()
                Return False
            End If
        End If

    End Function

    Private Sub DlgLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.ButtonCancel_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub DlgLogin_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        UI.MyControlPaint.PaintFormBackground(Me, e)
    End Sub
End Class
End Namespace
