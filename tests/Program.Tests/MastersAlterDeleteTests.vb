Imports BELMEVEL

''' <summary>Masters altered and then deleted from their screens, on the company database HomeCo.</summary>
<Collection("Company")>
Public Class MastersAlterDeleteTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Presses keys on f, answering Yes to the question it asks meanwhile.</summary>
    Private Shared Sub PressYes(ByVal f As Form, ByVal keys As Keys)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim q As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If q IsNot Nothing Then q.DialogResult = DialogResult.Yes
                           End Sub
        t.Start()
        Try
            Press(f, keys)
        Finally
            t.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LedgerPickedRenamedTwiceThenDeleted()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Rao Brothers')")
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Rao Brothers'").Rows(0)(0))
        MasterRecordsTests.OnMaster(WID.Masters.Accounts.Ledger,
            Sub(f)
                CType(f.Controls.Find("cmbUnderView", True).First(), ComboBox).SelectedValue = id
                Dim name As Control = f.Controls.Find("txtName", True).First(Function(c) c.Visible)
                name.Text = "Rao Brothers Ltd"
                Press(f, Keys.Control Or Keys.A)
                name.Text = "Rao Bros"
                Press(f, Keys.Control Or Keys.A)
                Assert.Equal("Rao Bros", CStr(db.Query("HomeCo", "SELECT Name FROM LEDGER WHERE ID = " & id).Rows(0)(0)))
                PressYes(f, Keys.Alt Or Keys.D)
            End Sub)
        Assert.Equal(0, db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE ID = " & id).Rows.Count)
    End Sub
End Class
