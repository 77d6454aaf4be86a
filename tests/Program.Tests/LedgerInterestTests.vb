' Checks that the ledger screen stores a new ledger's interest settings and shows them again when
' the ledger is reopened. A first screen creates the ledger with interest on, rate 18 and the
' Calendar_Month method, and saves it. The tables are then queried directly. A second, freshly
' opened screen selects the saved ledger and reads the three controls back.
Imports System.Reflection
Imports BELMEVEL

''' <summary>The ledger screen's interest settings (013 frmTestLedger: Activate interest calculation, its rate and method).</summary>
Partial Public Class LedgerScreenTests

    <Fact>
    Public Sub LedgerScreenSavesAndReloadsItsInterestSettings()
        ' Unlike Find, field takes the first match whether or not it is visible, so the interest
        ' controls are reached even when they are not on show.
        Dim field As Func(Of Form, String, Control) = Function(f, n) f.Controls.Find(n, True).First()
        OnLedgerScreen(Sub(ledger)
                           Dim press As MethodInfo = ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
                           press.Invoke(ledger, New Object() {New Message, Keys.Alt Or Keys.C})
                           Find(ledger, "txtName").Text = "Rao Finance"
                           CType(Find(ledger, "cmbGroups"), ComboBox).SelectedIndex = 0
                           CType(field(ledger, "chkActiveIntCalc"), CheckBox).Checked = True
                           field(ledger, "txtPercentCalc").Text = "18"
                           CType(field(ledger, "cmbCalcMethod"), ComboBox).SelectedValue = CInt(eStyle.Calendar_Month)
                           press.Invoke(ledger, New Object() {New Message, Keys.Control Or Keys.A})
                       End Sub)
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Rao Finance' AND IsInterestOn = 1").Rows(0)(0))
        Dim rule As DataTable = db.Query("HomeCo", "SELECT InterestRate, Style FROM LedgerInterestDetail WHERE BillID = " & id)
        ' The rate must be stored as 18 and the Calendar_Month choice as Style 2.
        Assert.Equal({18.0, 2.0}, {CDbl(rule.Rows(0)(0)), CDbl(rule.Rows(0)(1))})
        OnLedgerScreen(Sub(ledger)
                           CType(Find(ledger, "cmbUnderView"), ComboBox).SelectedValue = id
                           Assert.True(CType(field(ledger, "chkActiveIntCalc"), CheckBox).Checked)
                           Assert.Equal("18", field(ledger, "txtPercentCalc").Text)
                           Assert.Equal(CInt(eStyle.Calendar_Month), CInt(CType(field(ledger, "cmbCalcMethod"), ComboBox).SelectedValue))
                       End Sub)
    End Sub
End Class
