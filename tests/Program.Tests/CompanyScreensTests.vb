' Builds the shared company HomeCo and tests the screens the main window opens on it. The Company
' collection hands one CompanyDatabaseFixture to every class marked with it, and the assembly
' attribute keeps test classes from running side by side. The tests reach private fields and
' non-public methods by reflection. WithDialog records which modal dialog a menu or button opens,
' answering only the first.
Imports System.IO
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

' The screens share the main window and the message loop: the test classes run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The database stand-in (StandIn) with the company database HomeCo made from the program's
''' schema script (Database/Company.sql), two vouchers and an accounting period, made the
''' session's company.
''' </summary>
Public Class CompanyDatabaseFixture
    Inherits StandIn

    ''' <summary>
    ''' Vouchers on three December days, one cancelled, give the home page test its ordering and its
    ''' left-out entry. gCompany.Database is set last so screens opened afterwards read HomeCo.
    ''' </summary>
    Public Sub New()
        CreateCompanyDatabase("HomeCo")
        Execute("HomeCo",
            "INSERT INTO tblAccountingPeriods (FiscalPeriodID, FiscalPeriod) VALUES (1, '2026-2027')",
            "INSERT INTO Vouchers (EntityType, VoucherNumber, VoucherDate, PartyName, Amount) VALUES ('Sales', 'S-101', '2026-12-10', 'Ravi Stores', 1250)",
            "INSERT INTO Vouchers (EntityType, VoucherNumber, VoucherDate, PartyName, Amount, IsCancelled) VALUES ('Sales', 'S-102', '2026-12-11', 'Void Co', 10, 1)",
            "INSERT INTO Vouchers (EntityType, VoucherNumber, VoucherDate, PartyName, Amount) VALUES ('Payment', 'P-7', '2026-12-12', 'Power Co', 480.5)")
        gCompany.Database = "HomeCo"
    End Sub
End Class

''' <summary>
''' xUnit creates one CompanyDatabaseFixture for this collection and passes it to each constructor
''' that takes one.
''' </summary>
<CollectionDefinition("Company")>
Public Class CompanyCollection
    Implements ICollectionFixture(Of CompanyDatabaseFixture)
End Class

''' <summary>The screens the main window opens on the open company.</summary>
<Collection("Company")>
Public Class CompanyScreensTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Runs action, answering the first modal dialog that opens with answer.</summary>
    Private Shared Function WithDialog(ByVal answer As Action(Of Form), ByVal action As Action) As String
        ' Stays Nothing when no modal dialog opens, which is how the Configure check sees that
        ' none appeared.
        Dim seen As String = Nothing
        Answering(Sub(f)
                      ' Only the first dialog is recorded and answered; later ones return at once.
                      If seen IsNot Nothing Then Return
                      seen = f.GetType().FullName
                      answer(f)
                  End Sub, action)
        Return seen
    End Function

    <Fact>
    Public Sub HomePageListsTheCompanysRecentVouchersNewestFirst()
        Dim t As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.frmHomePage")
        Using home As Form = CType(Activator.CreateInstance(t), Form)
            home.Show()
            Application.DoEvents()

            Dim page As String = Field(home, "pageHtml").ToString()
            ' P-7 (12 Dec) must come before S-101 (10 Dec); an index above 0 also shows P-7 is on
            ' the page, and the page text is the failure message.
            Assert.True(page.IndexOf("P-7") < page.IndexOf("S-101") AndAlso page.IndexOf("P-7") > 0, page)
            Assert.Contains("Ravi Stores", page)
            ' The cancelled voucher must not be listed.
            Assert.DoesNotContain("Void Co", page)
            Assert.Equal("Last Entry: Payment P-7", CType(Field(home, "lblLastEntry"), Label).Text)
            Assert.Equal("2026-2027", CType(Field(home, "lblPeriod"), Label).Text)
        End Using
    End Sub

    <Fact>
    Public Sub BackupWritesABackupFileOfTheOpenCompany()
        gocustompreferences.AutoBackupLocation = Path.Combine(db.DataFolder, "backups")
        Dim factory As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.WindowFactory")
        Dim result As Object = Nothing
        ' The backup dialog's button is clicked by invoking its protected OnClick while
        ' ShowBackupWindow runs; result gets that method's return value.
        Dim seen As String = WithDialog(Sub(f) CType(Field(f, "ButtonBackup"), Control).GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Field(f, "ButtonBackup"), New Object() {EventArgs.Empty}),
                                        Sub() result = factory.GetMethod("ShowBackupWindow", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing))

        Assert.Equal("BELMEVEL.UI.DlgBackup", seen)
        Assert.True(CBool(result))
        ' Any file whose name starts with the company name in the backups folder counts.
        Assert.NotEmpty(Directory.GetFiles(gocustompreferences.AutoBackupLocation, "HomeCo*"))
    End Sub

    <Fact>
    Public Sub HomeOnTheToolbarOpensTheHomePageAndToolsMenusOpenDataSyncAndLicensing()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            CType(main.Controls.Find("MoneyToolbar", True).First(), ToolStrip).Items("Home").PerformClick()
            Assert.Contains(main.MdiChildren, Function(f) f.GetType().Name = "frmHomePage")

            Dim close As Action(Of Form) = Sub(f) f.Close()
            ' Each Tools entry must open its own dialog, identified by full type name and
            ' dismissed by close.
            Assert.Equal("BELMEVEL.DataSync.frmSyncLocalData", WithDialog(close, Sub() MenuEntry(main, "&Tools", "Data Sync", "&Offline Sync").PerformClick()))
            Assert.Equal("BELMEVEL.Valnerex.Licensing.dlgRegistration", WithDialog(close, Sub() MenuEntry(main, "&Tools", "&Licensing", "&Change Registration").PerformClick()))
            Assert.Equal("BELMEVEL.Valnerex.Licensing.dlgLicenseBackup", WithDialog(close, Sub() MenuEntry(main, "&Tools", "&Licensing", "Licence &Restore").PerformClick()))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub ToolsFeaturesOfAWindowTheUserMayNotDisplayShowsAccessDenied()
        ' A gemSecurity row with SecurityLevel 0 for the Features window ID must deny it;
        ' Configure has no such row and must open no modal dialog.
        db.Execute("HomeCo", "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & BELMEVEL.WID.Others.Features & "', 'Features', 0)")
        WithMain(Sub(main)
                     Dim ok As Action(Of Form) = Sub(f) CType(Field(f, "ButtonOK"), Button).PerformClick()
                     Assert.Equal("BELMEVEL.UI.DlgAccessDenied", WithDialog(ok, Sub() MenuEntry(main, "&Tools", "&Features").PerformClick()))
                     Assert.Null(WithDialog(ok, Sub() MenuEntry(main, "&Tools", "&Configure").PerformClick()))
                 End Sub)
    End Sub
    <Fact>
    Public Sub AltMOpensTheMastersGalleryWhoseLedgerEntryOpensTheLedgerScreenInTheMainWindowWithItsFieldsLaidOut()
        WithMain(Sub(main)
                     OpenGalleryEntry(Of MasterForm)(main, Keys.Alt Or Keys.M, "Accounts: Ledger")
                     Dim ledger As Form = Assert.Single(main.MdiChildren, Function(f) f.GetType().Name = "frmTestLedger")
                     ' If Panel4 and rdoType shared one location, the fields would not have been
                     ' laid out.
                     Assert.NotEqual(CType(Field(ledger, "Panel4"), Control).Location, CType(Field(ledger, "rdoType"), Control).Location)
                 End Sub)
    End Sub
    <Fact>
    Public Sub AltROpensTheReportsGalleryWhoseDayBookEntryOpensTheDayBookInTheMainWindow()
        WithMain(Sub(main)
                     OpenGalleryEntry(Of ReportForm)(main, Keys.Alt Or Keys.R, "DayBook")
                     Assert.Single(main.MdiChildren, Function(f) f.GetType().Name = "frmDayBook")
                 End Sub)
    End Sub
    <Fact>
    Public Sub ViewSmartListsOpensTheBrandsListOfTheCompanyInTheMainWindow()
        db.Execute("HomeCo", "INSERT INTO tblBrand (Name) VALUES ('Acme')", "INSERT INTO tblBrand (Name) VALUES ('Zeta')")
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            MenuEntry(main, "&View", "&Smart Lists").PerformClick()
            Dim grd As DevExpress.XtraGrid.GridControl = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmSmartList").Controls.Find("grd", True).OfType(Of DevExpress.XtraGrid.GridControl)().Single()
            ' Names are sorted before comparing so row order does not matter; exactly these two
            ' means no other brand is listed.
            Assert.Equal({"Acme", "Zeta"}, grd.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("Name"))).OrderBy(Function(n) n).ToArray())
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
