' Creates a ledger on the ledger screen with Alt+C, a name, the first Under group and Ctrl+A, and
' checks that one LEDGER row exists. It then deletes the ledger with Alt+D and checks the row is
' gone. A timer answers the confirmation box with Yes, and the test requires exactly one modal box
' during the delete.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The ledger screen (013 frmTestLedger) on the company database HomeCo.</summary>
<Collection("Company")>
Public Class LedgerTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub


    <Fact>
    Public Sub LedgerScreenCreatesALedgerRowAndDeleteRemovesIt()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Accounts.Ledger)
            Dim ledger As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmTestLedger")

            Press(ledger, Keys.Alt Or Keys.C)
            ledger.Controls.Find("txtName", True).Single(Function(c) c.Visible).Text = "Kiran Traders"
            CType(ledger.Controls.Find("cmbGroups", True).Single(), ComboBox).SelectedIndex = 0
            Press(ledger, Keys.Control Or Keys.A)
            Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Kiran Traders'").Rows.Count)

            Dim seen As New List(Of String)
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   ' The timer is not stopped, so every modal box seen during the
                                   ' delete is recorded with its controls' texts and answered Yes.
                                   ' Setting DialogResult on a modal form ends its ShowDialog.
                                   If box IsNot Nothing Then seen.Add(box.GetType().Name & ":" & String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text))) : box.DialogResult = DialogResult.Yes
                               End Sub
            t.Start()
            Press(ledger, Keys.Alt Or Keys.D)
            t.Dispose()
            ' The recorded texts become the failure message, showing which boxes came up when the
            ' count is not one.
            Assert.True(seen.Count = 1, String.Join(" // ", seen))
            Assert.Equal(0, db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Kiran Traders'").Rows.Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
