' Submits a wrong password and lets a timer close whatever modal message appears. It then checks
' the dialog is still open with no result, and that the right password is accepted on the same
' instance. The constructor sets the same globals as the other login tests, and the fixture
' parameter places the class on the shared database.
Imports System.Windows.Forms
Imports BELMEVEL.UI

''' <summary>Login: a wrong password is refused and the user tries again in the same dialog.</summary>
<Collection("Database")>
Public Class LoginRetryTests

    Public Sub New(ByVal fixture As SqlServerFixture)
        gCompany.Database = SqlServerFixture.CompanyDatabase
        gUser.UserID = 0
    End Sub

    <Fact>
    Public Sub AWrongPasswordKeepsTheDialogOpenForAnotherTry()
        Using dlg As New DlgLogin
            dlg.Show()
            ' The timer ticks inside any modal loop the OK click starts, closing that message so
            ' PerformClick can return.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        ' ToList copies the open forms first, since closing one
                                        ' changes Application.OpenForms while it is being walked.
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                            f.Close()
                                        Next
                                    End Sub
            closer.Start()
            dlg.Controls.Find("txtUsername", True)(0).Text = "admin"
            dlg.Controls.Find("txtPassword", True)(0).Text = "wrong"
            CType(dlg.Controls.Find("ButtonOK", True)(0), Button).PerformClick()
            ' The timer is disposed before the second attempt, so nothing shown after that is
            ' closed behind the test.
            closer.Dispose()
            ' None together with Visible shows that the refusal left the dialog open for another
            ' try.
            Assert.Equal(DialogResult.None, dlg.DialogResult)
            Assert.True(dlg.Visible)

            dlg.Controls.Find("txtPassword", True)(0).Text = "secret"
            CType(dlg.Controls.Find("ButtonOK", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
        End Using
    End Sub
End Class
