' Checks that typing the start of a name into a pick box settles on the matching entry. One test
' fills a new ledger's Under box by setting the combo's inner text box and sending Enter, then
' saves and reads the ledger's group back from the database. The other seeds two ledgers and feeds
' characters one at a time to the expense combo's key-press handler.
Imports System.Reflection
Imports BELMEVEL

''' <summary>A name typed in part into a box that picks from a list: the ledger's Under box (013 frmTestLedger.cmbGroups) and the commission journal's expense box (012 frmCommissionJournal, a look-up combo).</summary>
<Collection("Company")>
Public Class TypedNamePickTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub UnderBoxTakesTheGroupAPartNameBegins()
        OnMaster(WID.Masters.Accounts.Ledger,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Part Typed Under"
                Dim under As ComboBox = CType(Field(f, "cmbGroups"), ComboBox)
                ' Typed keys reach the box's own text box (Mono's ComboBox edit part); then Enter.
                CType(GetType(ComboBox).GetField("textbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(under), TextBox).Text = "sundry cr"
                ' Enter goes through the combo's own ProcessCmdKey; the lower-case sundry cr must
                ' still resolve to Sundry Creditors, so the match does not depend on case.
                GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(under, New Object() {New Message, Keys.Enter})
                Assert.Equal("Sundry Creditors", under.Text)
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        ' The join on ParentID confirms the saved ledger really sits under that group, not just
        ' that the box showed its name.
        Assert.Equal("Sundry Creditors", CStr(db.Query("HomeCo", "SELECT g.Name FROM LEDGER l JOIN [Group] g ON g.GroupID = l.ParentID WHERE l.Name = 'Part Typed Under'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ExpenseBoxTakesTheLedgerTheTypedLettersBegin()
        ' Only the first new ledger begins with Commission Exp; the second gives the box another
        ' ledger it must not settle on.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Commission Expense Typed', 280)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Purchase Typed', 280)")
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(
            Sub(main)
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Commission Journal")
                Dim expense As ComboBox = CType(Field(f, "cboExpenseLedger"), ComboBox)
                expense.Focus()
                Dim press As MethodInfo = GetType(ComboBox).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' After focusing the box, each character goes through OnKeyPress as a typed key
                ' would, and the box must end up showing the full ledger name.
                For Each c As Char In "Commission Exp"
                    press.Invoke(expense, New Object() {New KeyPressEventArgs(c)})
                Next
                Assert.Equal("Commission Expense Typed", expense.Text)
            End Sub))
    End Sub
End Class
