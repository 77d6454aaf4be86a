' Fills DlgLogin's username and password boxes, found by name, clicks OK and reads the
' DialogResult. xUnit builds a new instance for each test, so the constructor re-points gCompany
' at the fixture database and resets gUser.UserID to 0 before every test.
Imports System.Windows.Forms
Imports BELMEVEL.UI

''' <summary>
''' Login: DlgLogin checks the typed user against Users and the single session against
''' tblActiveUsers of the company database.
''' </summary>
<Collection("Database")>
Public Class LoginDialogTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
        gCompany.Database = SqlServerFixture.CompanyDatabase
        gUser.UserID = 0
    End Sub

    Private Shared Function Login(ByVal user As String, ByVal password As String) As DialogResult
        Using dlg As New DlgLogin
            dlg.Show()
            ' Find with True searches nested controls; (0) throws if the dialog has no control of
            ' that name.
            dlg.Controls.Find("txtUsername", True)(0).Text = user
            dlg.Controls.Find("txtPassword", True)(0).Text = password
            ' PerformClick runs the OK handler synchronously, so DialogResult is already set when
            ' it returns.
            CType(dlg.Controls.Find("ButtonOK", True)(0), Button).PerformClick()
            Return dlg.DialogResult
        End Using
    End Function

    <Fact>
    Public Sub RightCredentialsLogIn()
        Assert.Equal(DialogResult.OK, Login("admin", "secret"))
    End Sub

    <Fact>
    Public Sub LeftoverSessionOfAnInactiveUserIsClearedAndLoginGoesAhead()
        ' A session row for user 1 from another host stands in for a login that was never closed.
        db.Execute(SqlServerFixture.CompanyDatabase, "INSERT INTO tblActiveUsers (UserID, HostName) VALUES (1, 'other')")

        Assert.Equal(DialogResult.OK, Login("admin", "secret"))
        ' The login must have deleted that leftover row for user 1.
        Assert.Equal(0, cDBMisc.GetDataTableSQL("SELECT * FROM tblActiveUsers WHERE UserID = 1").Rows.Count)
    End Sub
End Class
