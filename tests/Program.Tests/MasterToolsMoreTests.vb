' Drives the machine, work centre, sequence, project and project status master screens through
' their keys and checks the rows left in the HomeCo database. It also covers a brand XML export
' and import round trip and the auto-create ledger and unit-of-measure screens. Most tests go
' through OnScreen, which shows the main window, asks the master factory for the screen and hands
' the active MDI child to a lambda. Database checks run after OnScreen has closed everything.
' Tests press Alt+C before filling a new record, save with Ctrl+A and reach controls by name
' through Field. Security rows added by a test are deleted in Finally because the fixture's
' database is shared.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>More master screens and tools (013) on the company database HomeCo.</summary>
<Collection("Company")>
Public Class MasterToolsMoreTests
    ''' <summary>
    ''' Database handle from the Company collection's fixture: Query returns a table whose Rows the
    ''' assertions count, and Execute runs one or more statements.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub


    ''' <summary>Opens the master screen of sWID in the main window, runs drive on it and closes the main window.</summary>
    Private Shared Sub OnScreen(ByVal sWID As String, ByVal drive As Action(Of Form))
        ' The main window is shown before the master is opened so the screen becomes its MDI
        ' child, which is what drive receives.
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            ' Handles pending window messages from showing the main window before the factory
            ' opens the screen.
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(sWID)
            Application.DoEvents()
            ' drive gets whichever MDI child is active, so the screen the factory just opened has
            ' to be the one in front.
            drive(main.ActiveMdiChild)
        Finally
            ' In Finally so that a failing assertion inside drive still hides and disposes the
            ' main window before the next test uses it.
            main.Hide()
            main.Dispose()
        End Try
    End Sub


    <Fact>
    Public Sub MachineScreenLoadsAndLabelsItsFields()
        OnScreen(WID.Masters.ManufacturingProcess.MachineDefinition,
                 Sub(f)
                     Assert.Equal("frmMachineDefinition", f.GetType().Name)
                     ' A non-null DataSource shows the warranty list was bound when the screen
                     ' loaded.
                     Assert.NotNull(CType(Field(f, "cboWarranty"), ComboBox).DataSource)
                     Assert.Equal("Warranty", CType(Field(f, "lblWarranty"), Label).Text.Trim())
                 End Sub)
    End Sub

    <Fact>
    Public Sub MachineScreenSavesANewMachine()
        OnScreen(WID.Masters.ManufacturingProcess.MachineDefinition,
                 Sub(f)
                     ' Alt+C first, then the two boxes, then Ctrl+A to save; the row is looked for
                     ' only after OnScreen returns.
                     Press(f, Keys.Alt Or Keys.C)
                     CType(Field(f, "txtMachineDefinition"), Control).Text = "Lathe 1"
                     CType(Field(f, "txtSerialNumber"), Control).Text = "LT-0042"
                     Press(f, Keys.Control Or Keys.A)
                 End Sub)
        ' Exactly one row must match both typed values, so one save produced one machine.
        Assert.Equal(1, db.Query("HomeCo", "SELECT MACHINE_DEFINITION_ID FROM MACHINE_DEFINITION WHERE MACHINE_DEFINITION = 'Lathe 1' AND SERIAL_NUMBER = 'LT-0042'").Rows.Count)
    End Sub

    <Fact>
    Public Sub WorkCentreScreenLabelsItsFields()
        OnScreen(WID.Masters.ManufacturingProcess.WorkCenter,
                 Sub(f) Assert.Equal("Effective Capacity", CType(Field(f, "lblEffectiveCapacity"), Label).Text))
    End Sub

    <Fact>
    Public Sub WorkCentreScreenSavesANewWorkCentre()
        OnScreen(WID.Masters.ManufacturingProcess.WorkCenter,
                 Sub(f)
                     Press(f, Keys.Alt Or Keys.C)
                     CType(Field(f, "txtWorkCenter"), Control).Text = "Press Shop"
                     ' ValidateChildren raises the Validating and Validated events of the screen's
                     ' controls, so handlers on the name box run before the save as if the user
                     ' had left the box.
                     f.ValidateChildren()
                     Press(f, Keys.Control Or Keys.A)
                 End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM WorkCenter WHERE Name = 'Press Shop'").Rows.Count)
    End Sub

    <Fact>
    Public Sub SequenceScreenSavesANewSequence()
        OnScreen(WID.Masters.ManufacturingProcess.Sequence,
                 Sub(f)
                     Press(f, Keys.Alt Or Keys.C)
                     CType(Field(f, "txtSequenceNumber"), Control).Text = "SEQ-10"
                     CType(Field(f, "txtDescription"), Control).Text = "Cutting"
                     Press(f, Keys.Control Or Keys.A)
                 End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM [Sequence] WHERE SequenceNumber = 'SEQ-10' AND Description = 'Cutting'").Rows.Count)
    End Sub

    <Fact>
    Public Sub ProjectScreenSavesANewProject()
        OnScreen(WID.Masters.Accounts.Project,
                 Sub(f)
                     Press(f, Keys.Alt Or Keys.C)
                     CType(Field(f, "txtName"), Control).Text = "Bridge Works"
                     CType(Field(f, "txtDescription"), Control).Text = "River bridge"
                     Press(f, Keys.Control Or Keys.A)
                 End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM Project WHERE Name = 'Bridge Works'").Rows.Count)
    End Sub

    <Fact>
    Public Sub ProjectStatusScreenSavesAStatusAddedInItsGrid()
        OnScreen(WID.Masters.Accounts.ProjectStatus,
                 Sub(f)
                     ' A status has no Alt+C step: it is added as a new row of the screen's grid.
                     Dim grid As GridExtensions.DataEntryGrid = CType(Field(f, "GridControl1"), GridExtensions.DataEntryGrid)
                     grid.AddNewRow()
                     ' After AddNewRow the new row is the last, so row index RowCount addresses
                     ' it; column 1 takes the status text.
                     grid(grid.RowCount, 1).CellValue = "On Hold"
                     Press(f, Keys.Control Or Keys.A)
                 End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM ProjectStatus WHERE Status = 'On Hold'").Rows.Count)
    End Sub

    <Fact>
    Public Sub MastersExportedToXmlImportBackIntoTheCompany()
        ' The brand is inserted straight into tblBrand so the export has a known row to carry.
        db.Execute("HomeCo", "INSERT INTO tblBrand (Name) VALUES ('Acme Brand')")
        ' A GUID in format N gives 32 hex digits with no hyphens, so each run writes a file name
        ' of its own in the temp folder.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "masters-" & Guid.NewGuid().ToString("N") & ".xml")
        Call New BELMEVEL.Masters.MasterXML().Export(BELMEVEL.Masters.eMaster.Brand, file)
        Assert.Contains("Acme Brand", IO.File.ReadAllText(file))
        ' Deleting the brand after the export means the count of 1 below can only come from
        ' ImportAllMasters recreating it from the file text, and the import must also return True.
        db.Execute("HomeCo", "DELETE FROM tblBrand WHERE Name = 'Acme Brand'")
        Assert.True(New BELMEVEL.Masters.MasterXML().ImportAllMasters("HomeCo", IO.File.ReadAllText(file)))
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM tblBrand WHERE Name = 'Acme Brand'").Rows.Count)
    End Sub


    <Fact>
    Public Sub ProjectScreenCreatesAUserDefinedFieldAndStoresItsValue()
        OnScreen(WID.Masters.Accounts.Project,
                 Sub(f)
                     Press(f, Keys.Alt Or Keys.C)
                     CType(Field(f, "txtName"), Control).Text = "Dam Works"
                     ' The project is saved before the UDF buttons are used, so there is a saved
                     ' row for the field value to go into.
                     Press(f, Keys.Control Or Keys.A)
                     ' Answering feeds the queued text to the prompt the button opens; the caption
                     ' Site Engineer is expected to become column SITE_ENGINEER, registered in
                     ' S_MST_UDF under table Project.
                     Answering(New Queue(Of String)({"Site Engineer"}), Sub() CType(Field(f, "cmdCreateUDFField"), Button).PerformClick())
                     ' The value is entered for the project on screen and read back below from Dam
                     ' Works' SITE_ENGINEER column.
                     Answering(New Queue(Of String)({"R. Iyer"}), Sub() CType(Field(f, "cmdEnterUDFData"), Button).PerformClick())
                 End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT MT_PRIMARYID FROM S_MST_UDF WHERE MT_TABLE = 'Project' AND MT_FIELD = 'SITE_ENGINEER'").Rows.Count)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM Project WHERE Name = 'Dam Works' AND SITE_ENGINEER = 'R. Iyer'").Rows.Count)
    End Sub

    ''' <summary>The auto-create screens opened in the main window, as the masters gallery opens them.</summary>
    <Fact>
    Public Sub AutoCreateScreensShowTheirGroupTreeAndGenerateButton()
        WithMain(Sub(main)
                     ' Both auto-create screens get the same checks, and Using disposes each one
                     ' before the next is shown.
                     For Each screen As Form In New Form() {New BELMEVEL.Masters.FrmAutoLedger, New BELMEVEL.Masters.FrmAutoUnitOfMeasurement}
                         Using screen
                             ' Setting MdiParent before Show places the screen inside the main
                             ' window, as the gallery does.
                             screen.MdiParent = main
                             screen.Show()
                             Application.DoEvents()
                             Assert.True(CType(Field(screen, "tlAccounts"), Control).Visible)
                             Assert.Equal("Generate", CType(Field(screen, "cmdGenerate"), Control).Text)
                             Assert.StartsWith("Auto Create", CType(Field(screen, "lblTitle"), Label).Text)
                         End Using
                     Next
                 End Sub)
    End Sub

    ''' <summary>Space on an auto-create screen's tree while no node is focused ticks nothing and raises no error.</summary>
    <Fact>
    Public Sub AutoCreateScreensTakeSpaceWithNoNodeFocused()
        WithMain(Sub(main)
                     For Each screen As Form In New Form() {New BELMEVEL.Masters.FrmAutoLedger, New BELMEVEL.Masters.FrmAutoUnitOfMeasurement}
                         Using screen
                             screen.MdiParent = main
                             screen.Show()
                             Application.DoEvents()
                             Dim tree As DevExpress.XtraTreeList.TreeList = CType(Field(screen, "tlAccounts"), DevExpress.XtraTreeList.TreeList)
                             ' With no focused node, the Space key has no node it could tick.
                             tree.FocusedNode = Nothing
                             ' OnKeyDown is protected, so it is called through reflection on
                             ' Control to hand Space straight to the tree.
                             GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree, New Object() {New KeyEventArgs(Keys.Space)})
                             Assert.DoesNotContain(tree.Nodes.Cast(Of TreeNode)(), Function(n) n.Checked)
                         End Using
                     Next
                 End Sub)
    End Sub

    ''' <summary>
    ''' An auto-create screen stays open only when the company's security (Tools > Security) lets ledgers (units of
    ''' measure) be created: at level 1 (display and print) the user is told and the screen closes.
    ''' </summary>
    <Fact>
    Public Sub AutoCreateScreensCloseWhenLedgersOrUnitsMayNotBeCreated()
        ' Both windows get level 1 in one Execute call, and Finally removes the rows again.
        db.Execute("HomeCo", "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & WID.Masters.Accounts.Ledger & "', 'Ledger', 1)",
                   "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & WID.Masters.Inventory.UnitsOfMeasure & "', 'Units', 1)")
        Try
            WithMain(Sub(main)
                         For Each screen As Form In New Form() {New BELMEVEL.Masters.FrmAutoLedger, New BELMEVEL.Masters.FrmAutoUnitOfMeasurement}
                             ' No Using here: after refusing, the screen must dispose itself,
                             ' which the IsDisposed check confirms.
                             screen.MdiParent = main
                             ' Show runs the security check; Answering closes each message box and
                             ' returns the texts shown, which must be the single refusal.
                             Dim seen As List(Of String) = VoucherJobsTests.Answering(Sub(box) box.Close(), Sub() screen.Show())
                             Application.DoEvents()
                             Assert.Equal({"You do not have the rights to open this window."}, seen)
                             Assert.True(screen.IsDisposed, screen.Name)
                         Next
                     End Sub)
        Finally
            ' Deletes every gemSecurity row, not just the two added, so no window stays restricted
            ' for later tests.
            db.Execute("HomeCo", "DELETE FROM gemSecurity")
        End Try
    End Sub
End Class
