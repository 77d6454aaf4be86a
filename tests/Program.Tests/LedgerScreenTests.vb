' Drives the ledger screen through reflection and checks its labels, its sub-dialogs, creation
' under a chosen group, and renaming an existing ledger against HomeCo. OnLedgerScreen opens a
' fresh main window and ledger screen for each check and disposes the main window afterwards. Find
' picks visible controls by name, and ModalOpenedBy records the modal windows an action opens.
' Keystrokes are sent by calling the screen's non-public ProcessCmdKey with an empty Message:
' Ctrl+A saves, and Alt+C outside the credit limit box starts a new entry.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The ledger screen's fields, its sub-dialogs and altering a ledger, on the company database HomeCo.</summary>
<Collection("Company")>
Public Class LedgerScreenTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the ledger screen from the masters gallery's factory, runs check on it and closes the main window.</summary>
    Private Shared Sub OnLedgerScreen(ByVal check As Action(Of Form))
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Accounts.Ledger)
            Dim ledger As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmTestLedger")
            ' Pumps pending messages so the screen's load and activation finish before check reads
            ' or changes its controls.
            Application.DoEvents()
            check(ledger)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    Private Shared Function Find(ByVal f As Form, ByVal name As String) As Control
        ' Several controls can share a name; the first visible one is used, and First throws if
        ' none is visible.
        Return f.Controls.Find(name, True).First(Function(c) c.Visible)
    End Function

    ''' <summary>Runs act and returns the type names of the modal windows it opened (each closed), one per line.</summary>
    Private Shared Function ModalOpenedBy(ByVal act As Action) As String
        Dim seen As New List(Of String)
        Answering(Sub(box)
                      seen.Add(box.GetType().Name)
                      box.Close()
                  End Sub, act)
        ' No modal window gives an empty string, and two give their names joined by a line feed.
        ' So Assert.Equal on a single name also proves that only one window opened.
        Return String.Join(vbLf, seen)
    End Function

    <Fact>
    Public Sub LedgerScreenShowsItsFieldsLabelled()
        OnLedgerScreen(Sub(ledger)
                           Assert.Equal("Name", Find(ledger, "lblName").Text)
                           Assert.Equal("Under", Find(ledger, "lblUnder").Text)
                           Assert.Equal("Opening balance", Find(ledger, "lblOpBal").Text)
                           Assert.Equal("Maintain balances bill-by-bill", Find(ledger, "chkMaintainBal").Text)
                           Assert.Equal("Credit limit", Find(ledger, "lblCreditLimit").Text)
                           Assert.Equal("Billing address", Find(ledger, "lblBillingAddress").Text)
                       End Sub)
    End Sub

    <Fact>
    Public Sub LedgerChosenOnTheScreenLoadsAndSavesItsNewName()
        ' The ledger is inserted straight into the table under ParentID 280, so the screen has to
        ' load a row it did not create.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Mehta Agencies', 280)")
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Mehta Agencies'").Rows(0)(0))
        OnLedgerScreen(Sub(ledger)
                           Dim under As ComboBox = CType(Find(ledger, "cmbUnderView"), ComboBox)
                           ' Choosing the ledger in cmbUnderView is what loads it into the fields.
                           under.SelectedValue = id
                           Dim name As Control = Find(ledger, "txtName")
                           Assert.Equal("Mehta Agencies", name.Text)
                           name.Text = "Mehta Agencies Pvt"
                           ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ledger, New Object() {New Message, Keys.Control Or Keys.A})
                       End Sub)
        Dim rows As DataTable = db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Mehta Agencies Pvt'")
        ' One row with the new name and the original ID shows that the save updated the ledger
        ' instead of inserting a second one.
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(id, CInt(rows.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub NewLedgerIsSavedUnderTheGroupChosen()
        ' The group is inserted directly, and its generated GroupID is read back so the Under box
        ' can be set by value.
        db.Execute("HomeCo", "INSERT INTO [Group] (Name, ParentID, PrimaryGroup) VALUES ('Sundry Debtors', 0, 1)")
        Dim gid As Integer = CInt(db.Query("HomeCo", "SELECT GroupID FROM [Group] WHERE Name = 'Sundry Debtors'").Rows(0)(0))
        OnLedgerScreen(Sub(ledger)
                           Dim press As MethodInfo = ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
                           press.Invoke(ledger, New Object() {New Message, Keys.Alt Or Keys.C})
                           Find(ledger, "txtName").Text = "Joshi Traders"
                           CType(Find(ledger, "cmbGroups"), ComboBox).SelectedValue = gid
                           press.Invoke(ledger, New Object() {New Message, Keys.Control Or Keys.A})
                       End Sub)
        Assert.Equal(gid, CInt(db.Query("HomeCo", "SELECT ParentID FROM LEDGER WHERE Name = 'Joshi Traders'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AttachmentButtonsOpenTheirDialogs()
        OnLedgerScreen(Sub(ledger)
                           Assert.Contains("frmShowLedgerAttachments", ModalOpenedBy(Sub() CType(Find(ledger, "cmdOpenAttachments"), Button).PerformClick()))
                           Assert.Contains("frmAttachments", ModalOpenedBy(Sub() CType(Find(ledger, "btnPicture"), Button).PerformClick()))
                       End Sub)
    End Sub

    <Fact>
    Public Sub AltCInTheCreditLimitOpensTheCreditLimits()
        OnLedgerScreen(Sub(ledger)
                           ledger.Activate()
                           ' Focus must be in the credit limit box before Alt+C is sent, so
                           ' Activate and Select run and DoEvents lets the focus change land. The
                           ' test expects Alt+C there to open frmCreditLimit and nothing else.
                           Find(ledger, "txtCreditLimit").Select()
                           Application.DoEvents()
                           Assert.Equal("frmCreditLimit", ModalOpenedBy(Sub() ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ledger, New Object() {New Message, Keys.Alt Or Keys.C})))
                       End Sub)
    End Sub

End Class
