' Checks that text typed into the Under box decides the stored group. The box is first set to
' value 120, then the name Fixed Assets is typed into its edit part, and the saved ledger must
' have ParentID 40, not 120.
Imports System.Reflection

''' <summary>The ledger screen's Under group (013 frmTestLedger.cmbGroups) when its name is typed.</summary>
Partial Public Class LedgerScreenTests

    <Fact>
    Public Sub UnderGroupTypedByNameIsTheGroupStored()
        Dim id As Integer
        OnLedgerScreen(Sub(ledger)
                           Dim press As MethodInfo = ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
                           press.Invoke(ledger, New Object() {New Message, Keys.Alt Or Keys.C})
                           Find(ledger, "txtName").Text = "Typed Group Ledger"
                           Dim under As ComboBox = CType(Find(ledger, "cmbGroups"), ComboBox)
                           under.SelectedValue = 120
                           ' Typed keys reach the box's own text box (Mono's ComboBox edit part).
                           CType(GetType(ComboBox).GetField("textbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(under), TextBox).Text = "Fixed Assets"
                           press.Invoke(ledger, New Object() {New Message, Keys.Control Or Keys.A})
                       End Sub)
        ' Rows(0) throws if the ledger was not saved, which also fails the test.
        Assert.Equal(40, CInt(db.Query("HomeCo", "SELECT ParentID FROM LEDGER WHERE Name = 'Typed Group Ledger'").Rows(0)(0)))
    End Sub
End Class
