Imports System.Reflection
Imports BELMEVEL

''' <summary>Ledger (013 frmTestLedger): an Under box that names no group, typed or left empty, refuses the save.</summary>
<Collection("Company")>
Public Class LedgerUnderNoGroupTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ALedgerUnderNoGroupIsNotSaved()
        OnMaster(WID.Masters.Accounts.Ledger,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Loose Ledger"
                Dim under As ComboBox = CType(Field(f, "cmbGroups"), ComboBox)
                For Each typed As String In {"xyz", ""}
                    ' Typed into the box's own text box (Mono's ComboBox edit part), then Enter and Ctrl+A.
                    CType(GetType(ComboBox).GetField("textbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(under), TextBox).Text = typed
                    GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(under, New Object() {New Message, Keys.Enter})
                    Press(f, Keys.Control Or Keys.A)
                Next
            End Sub)
        Assert.Empty(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Loose Ledger'").Rows)
    End Sub
End Class
