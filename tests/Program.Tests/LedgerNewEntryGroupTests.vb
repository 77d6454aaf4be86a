' Checks that Alt+C clears the Under box even after a group was chosen in it. With SelectedValue
' set to 220 beforehand, the box must end with no selected index and empty text.
Imports System.Reflection

''' <summary>The ledger screen's Under group (013 frmTestLedger.cmbGroups) after Alt+C.</summary>
Partial Public Class LedgerScreenTests

    <Fact>
    Public Sub AltCAfterAGroupWasChosenLeavesUnderEmpty()
        Dim under As ComboBox = Nothing
        OnLedgerScreen(Sub(ledger)
                           Dim press As MethodInfo = ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
                           under = CType(Find(ledger, "cmbGroups"), ComboBox)
                           under.SelectedValue = 220
                           press.Invoke(ledger, New Object() {New Message, Keys.Alt Or Keys.C})
                           Application.DoEvents()
                           Assert.Equal(-1, under.SelectedIndex)
                           Assert.Equal("", under.Text)
                       End Sub)
    End Sub
End Class
