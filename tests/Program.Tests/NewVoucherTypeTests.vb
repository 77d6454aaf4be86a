' Drives the voucher type screen with keyboard shortcuts and checks what a saved type leaves
' behind. The first test looks for its name in the tmpVchType list. The second looks for its entry
' in a vouchers gallery opened again after the save. The third checks the abbreviation kept once
' its kind is changed and the type is saved a second time. Saved rows are read back through plain
' queries on the HomeCo database of the shared company fixture.
Imports BELMEVEL

''' <summary>A voucher type made on the voucher type screen (013 frmVoucherType) as the voucher lists and the vouchers gallery see it.</summary>
<Collection("Company")>
Public Class NewVoucherTypeTests
    ''' <summary>
    ''' The collection fixture is handed in by xUnit. Two of the tests read saved rows back through
    ''' it.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub NewVoucherTypeIsNamedInTheVoucherTypeLists()
        OnMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Freight Journal"
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        ' The list row is joined to the voucher type by id. Rows(0) throws when no list row exists
        ' for the new name, so a missing entry fails as an error rather than as a mismatch.
        Assert.Equal("Freight Journal", CStr(db.Query("HomeCo", "SELECT t.Name FROM tmpVchType t JOIN VoucherType v ON v.VoucherType_Id = t.Type_ID WHERE v.Name = 'Freight Journal'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub VouchersGalleryListsATypeMadeAfterItWasOpened()
        Dim listed As New List(Of String)
        WithMain(Sub(main)
                     Press(main, Keys.Alt Or Keys.T)
                     Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Accounts.VoucherTypes)
                     ' Single requires exactly one voucher type window among the MDI children, or
                     ' the lookup throws.
                     Dim f As Form = main.MdiChildren.Single(Function(x) x.GetType().Name = "frmVoucherType")
                     Press(f, Keys.Alt Or Keys.C)
                     Field(f, "txtName").Text = "Site Expenses"
                     Press(f, Keys.Control Or Keys.A)
                     ' The gallery is opened again only after the save, so its list must pick up a
                     ' type created after the first Alt+T.
                     Press(main, Keys.Alt Or Keys.T)
                     listed.AddRange(main.MdiChildren.OfType(Of BELMEVEL.UI.TransactionForm)().Single().Controls.OfType(Of ListView)().Single().Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                 End Sub)
        Assert.Contains("Site Expenses", listed)
    End Sub

    <Fact>
    Public Sub TypeWhoseKindIsChangedTakesTheNewKindsAbbreviation()
        OnMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Site Purchase"
                Dim kinds As ComboBox = CType(Field(f, "cmbType"), ComboBox)
                kinds.SelectedIndex = kinds.FindStringExact("Journal")
                Press(f, Keys.Control Or Keys.A)
                ' The type is first saved as Journal, then the kind is switched on the same form
                ' and saved again. The query expects the abbreviation of the second kind, Purc,
                ' not the first one.
                kinds.SelectedIndex = kinds.FindStringExact("Purchase")
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Assert.Equal("Purc", CStr(db.Query("HomeCo", "SELECT t.VoucherTypesAbbr FROM VoucherTypes t JOIN VoucherType v ON v.VoucherType_Id = t.VoucherTypesID WHERE v.Name = 'Site Purchase'").Rows(0)(0)))
    End Sub
End Class
