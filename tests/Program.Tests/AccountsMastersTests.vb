' Drives the voucher type, currency, cost centre class, budget, price level, price list and
' discount scheme screens on HomeCo, each opened by its WID id through OnMaster. Keys, typed field
' values and grid cells go through the shared Press and Field helpers. The saved result is then
' checked by querying HomeCo's tables directly through db. Several tests first insert the rows
' they need, such as a price level or stock items, with db.Execute.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' The voucher type, currency, cost centre class, budget and price masters (013) on the company
''' database HomeCo, opened from the masters gallery's factory.
''' </summary>
<Collection("Company")>
Public Class AccountsMastersTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub



    <Fact>
    Public Sub VoucherTypeScreenSavesANewVoucherType()
        OnMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Cash Sale"
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        ' Exactly one row proves the new name was saved once.
        Assert.Equal(1, db.Query("HomeCo", "SELECT VoucherType_Id FROM VoucherType WHERE Name = 'Cash Sale'").Rows.Count)
    End Sub

    <Fact>
    Public Sub VoucherTypeScreenSavesItsPrefix()
        OnMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Counter Sale"
                Dim prefix As GridExtensions.DataEntryGrid = CType(Field(f, "grdPrefix"), GridExtensions.DataEntryGrid)
                prefix.RowCount = 2
                prefix(1, 4).Text = "CS/"
                Press(f, Keys.Control Or Keys.A)
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        ' The prefix is typed into column 4 of grid row 1 after the grid is grown to two rows. The
        ' query requires a saved VoucherPrefix row with that text, tied to the new type.
        Assert.Equal(1, db.Query("HomeCo", "SELECT p.PrefixID FROM VoucherPrefix p, VoucherType v WHERE p.VTypeID = v.VoucherType_Id AND v.Name = 'Counter Sale' AND p.Particulars = 'CS/'").Rows.Count)
    End Sub

    <Fact>
    Public Sub UseForPOSOpensThePOSDetails()
        Dim opened As New List(Of String)
        ' Ticking Use for POS is expected to open a modal dialog that blocks the OnClick call
        ' below. The timer keeps ticking inside that modal loop, so it can inspect and close the
        ' dialog and let the call return.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each m As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   ' Records each modal form's type name with the texts of its
                                   ' controls' children, one level down, so a caption inside a
                                   ' container can be matched.
                                   opened.Add(m.GetType().Name & ":" & String.Join(",", m.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).Select(Function(c) c.Text)))
                                   m.Close()
                               Next
                           End Sub
        OnMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                t.Start()
                Dim pos As CheckBox = CType(Field(f, "chkUseForPOS"), CheckBox)
                ' The protected OnClick is invoked through reflection to raise the click as a user
                ' would.
                pos.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pos, New Object() {EventArgs.Empty})
                ' The timer is stopped only after OnClick returns, which happens once the dialog
                ' has been closed.
                t.Stop()
            End Sub)
        ' The POS details dialog must have opened and shown the Sales Godown text.
        Assert.Contains(opened, Function(s) s.StartsWith("frmPOSDetails:") AndAlso s.Contains("Sales Godown"))
    End Sub

    <Fact>
    Public Sub CurrencyScreenSavesACurrency()
        Dim id As Integer
        OnMaster(WID.Masters.Accounts.Currencies,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtCurrencySymbol").Text = "EUR"
                Field(f, "txtFormalName").Text = "Euro"
                Press(f, Keys.Control Or Keys.A)
                ' The ID the form holds after saving must equal the one stored in tblCurrency.
                id = CType(f, BELMEVEL.Masters.frmCurrency).CurrencyID
            End Sub)
        Dim rows As DataTable = db.Query("HomeCo", "SELECT Currency_ID FROM tblCurrency WHERE Currency_Name = 'EUR' AND sCurrencyName = 'Euro'")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(id, CInt(rows.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub CurrencyScreenSavesItsStandardExchangeRate()
        OnMaster(WID.Masters.Accounts.Currencies,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtCurrencySymbol").Text = "GBP"
                Dim rates As GridExtensions.DataEntryGrid = CType(Field(f, "grdStdRate"), GridExtensions.DataEntryGrid)
                ' Grid row 3 takes the rate's date in column 3 and its value in column 4.
                rates(3, 3).Text = "2026-12-01"
                rates(3, 4).Text = "104.25"
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        ' Single throws unless exactly one standard rate is stored for GBP.
        Assert.Equal(104.25, CDbl(db.Query("HomeCo", "SELECT r.MultiplyRate FROM StandardExchangeRate r, tblCurrency c WHERE r.CurrencyID = c.Currency_ID AND c.Currency_Name = 'GBP'").Rows.Cast(Of DataRow)().Single()(0)))
    End Sub

    <Fact>
    Public Sub CostCentreClassScreenSavesAClass()
        OnMaster(WID.Masters.Accounts.CostCentreClass,
            Sub(f)
                ' Nothing is typed, so the row named 'Class 1' checked below must come from the
                ' screen's own default.
                Assert.Equal("Class Name", Field(f, "lblCCClassName").Text)
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT CostCentreClassID FROM CostCentreClass WHERE Name = 'Class 1'").Rows.Count)
    End Sub

    <Fact>
    Public Sub PriceLevelsDialogAddsAPriceLevel()
        OnMaster(WID.Masters.Inventory.PriceLevel,
            Sub(f)
                Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                ' The new level goes in the first row whose column 1 is empty. First throws if
                ' every row is taken.
                Dim free As Integer = Enumerable.Range(1, grd.RowCount).First(Function(r) grd(r, 1).Text = "")
                grd(free, 1).Text = "Wholesale"
                CType(Field(f, "ButtonOK"), Button).PerformClick()
            End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM PriceList WHERE Name = 'Wholesale'").Rows.Count)
    End Sub

    <Fact>
    Public Sub PriceListScreenSavesAnItemsRateForAPriceLevel()
        ' Inserts the Retail level and the item that the price list grid must offer.
        db.Execute("HomeCo", "INSERT INTO PriceList (Name) VALUES ('Retail')", "INSERT INTO tblStockItem (Name) VALUES ('Copper Wire')")
        OnMaster(WID.Masters.Inventory.PriceList,
            Sub(f)
                Field(f, "cmbPriceLevel").Text = "Retail"
                Field(f, "DTP_ApplFrom").Text = "01/12/2026"
                Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                ' Item rows begin at row 3. Column 6 holds the item name, and exactly one row must
                ' match.
                Dim row As Integer = Enumerable.Range(3, grd.RowCount - 2).Single(Function(r) grd(r, 6).Text = "Copper Wire")
                grd(row, 9).Text = "12.5"
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Assert.Equal(12.5, CDbl(db.Query("HomeCo", "SELECT i.Unit_Price FROM Price_List_Item i, Price_List l, tblStockItem s WHERE i.Price_List_ID = l.Price_List_ID AND l.Name = 'Retail' AND i.Item_ID = s.ID AND s.Name = 'Copper Wire'").Rows.Cast(Of DataRow)().Single()(0)))
    End Sub

    <Fact>
    Public Sub DiscountSchemeScreenSavesASchemeRow()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Tea Pack')")
        OnMaster(WID.Masters.Inventory.DiscountScheme,
            Sub(f)
                Assert.Equal("Name", Field(f, "lblName").Text)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Festive"
                Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                ' Row 3 takes the scheme type in column 2, the item in column 3 and the rate in
                ' column 5.
                grd(3, 2).Text = "Rate of Discount"
                grd(3, 3).Text = "Tea Pack"
                grd(3, 5).Text = "7.5"
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Dim rows As DataTable = db.Query("HomeCo", "SELECT d.TypeOfScheme, d.Rate FROM DiscountSchemeDetail d, DiscountScheme s, tblStockItem i WHERE d.DiscountSchemeID = s.DiscountSchemeID AND s.Name = 'Festive' AND d.SchemeItemID = i.ID AND i.Name = 'Tea Pack'")
        ' The "Rate of Discount" type is expected to be stored as 1.
        Assert.Equal(1, CInt(rows.Rows.Cast(Of DataRow)().Single()(0)))
        Assert.Equal(7.5, CDbl(rows.Rows(0)(1)))
    End Sub

    <Fact>
    Public Sub BudgetDetailsShowTheirPeriodGrid()
        ' Cell (1, 4) of the period grid must carry the Total heading.
        OnMaster(WID.Masters.Accounts.Budgets, Sub(f) Assert.Equal("Total", CType(Field(f, "grdBPD"), GridExtensions.DataEntryGrid)(1, 4).Text))
    End Sub
End Class
