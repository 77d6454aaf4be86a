' Checks the master screens on HomeCo by driving them as a user would and querying the tables
' after each step. Most tests hand CreateAlterDeleteRefuse a window ID, the name box's field, the
' table and its key column, plus an optional name column and a fill action for other required
' inputs. That helper runs, in order, a create, a rename, a second create, a delete and an
' empty-name save, checking row counts at each stage. Screens that do not fit this sequence (cost
' centre classes, scenarios, project statuses, credit limits, exchange rates and price levels)
' have their own tests. Record names are built from the form's class name, which is how the FBT
' category and customer ledger tests find their rows afterwards.
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' The masters (013) opened from the masters gallery's factory on the company database HomeCo:
''' each creates two records, alters one, deletes the other and refuses an empty name.
''' </summary>
<Collection("Company")>
Public Class MasterRecordsTests
    ''' <summary>
    ''' Fixture shared by the "Company" collection; every query targets its HomeCo database.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    ''' <summary>
    ''' xUnit passes the collection's fixture to each test instance.
    ''' </summary>
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' On the master of sWID: Alt+C, name "X One" (X the screen's class) in the box nameBox, fill, Ctrl+A;
    ''' renamed "X One Mk2", Ctrl+A (the same row); Alt+C, "X Two", Ctrl+A; Alt+D (deleted); Alt+C, an
    ''' empty name, Ctrl+A (no row). Checks table's rows (nameColumn) at each step.
    ''' </summary>
    Private Sub CreateAlterDeleteRefuse(ByVal sWID As String, ByVal nameBox As String, ByVal table As String, ByVal key As String, Optional ByVal nameColumn As String = "Name", Optional ByVal fill As Action(Of Form) = Nothing)
        ' named and count build their SQL from the arguments and re-run on every call, so each
        ' assertion sees the table as it stands at that moment.
        Dim named As Func(Of String, DataRowCollection) = Function(n) db.Query("HomeCo", "SELECT " & key & " FROM " & table & " WHERE " & nameColumn & " = '" & n & "'").Rows
        Dim count As Func(Of Integer) = Function() CInt(db.Query("HomeCo", "SELECT COUNT(*) FROM " & table).Rows(0)(0))
        OnMaster(sWID, Sub(f)
                           ' The class name prefixes every record name; for example, the FBT
                           ' screen's records become "frmFBTCategory One" and later
                           ' "frmFBTCategory One Mk2".
                           Dim x As String = f.GetType().Name
                           Dim name As Control = CType(Field(f, nameBox), Control)
                           ' step records the current stage, so a failure reports where the
                           ' sequence broke.
                           Dim [step] As String = "create"
                           Try
                               PressYes(f, Keys.Alt Or Keys.C)
                               name.Text = x & " One"
                               If fill IsNot Nothing Then fill(f)
                               PressYes(f, Keys.Control Or Keys.A)
                               Assert.Equal(1, named(x & " One").Count)
                               ' The key is kept so the rename can be shown to update this row
                               ' rather than insert another.
                               Dim id As Object = named(x & " One")(0)(0)

                               [step] = "alter"
                               name.Text = x & " One Mk2"
                               PressYes(f, Keys.Control Or Keys.A)
                               Assert.Equal(0, named(x & " One").Count)
                               Assert.Equal(id, named(x & " One Mk2").Cast(Of DataRow)().Single()(0))

                               [step] = "new"
                               PressYes(f, Keys.Alt Or Keys.C)
                               ' Alt+C must clear the name box; otherwise the next save would
                               ' alter the first record again.
                               Assert.Equal("", name.Text)
                               [step] = "second"
                               name.Text = x & " Two"
                               If fill IsNot Nothing Then fill(f)
                               PressYes(f, Keys.Control Or Keys.A)
                               Assert.Equal(1, named(x & " Two").Count)
                               [step] = "delete"
                               PressYes(f, Keys.Alt Or Keys.D)
                               ' The delete must remove only the second record and leave the
                               ' renamed first one.
                               Assert.Equal(0, named(x & " Two").Count)
                               Assert.Equal(1, named(x & " One Mk2").Count)

                               PressYes(f, Keys.Alt Or Keys.C)
                               [step] = "empty name"
                               ' count covers the whole table, so any insert by the empty-name
                               ' save fails the check.
                               Dim before As Integer = count()
                               name.Text = ""
                               PressYes(f, Keys.Control Or Keys.A)
                               Assert.Equal(before, count())
                           Catch ex As Exception
                               ' The failure is rethrown with the class and step prefixed, for
                               ' example "X delete: ...", and the original exception kept as the
                               ' inner one.
                               Throw New Exception(x & " " & [step] & ": " & ex.Message, ex)
                           End Try
                       End Sub)
    End Sub

    <Fact>
    Public Sub LedgerScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        ' A ledger needs a group, so the first entry in cmbGroups is chosen for each record.
        CreateAlterDeleteRefuse(WID.Masters.Accounts.Ledger, "txtName", "LEDGER", "ID", fill:=Sub(f) CType(Field(f, "cmbGroups"), ComboBox).SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub StockItemScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Inventory.StockItems, "txtName", "tblStockItem", "ID")
    End Sub

    <Fact>
    Public Sub ProjectScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Accounts.Project, "txtName", "Project", "ID")
    End Sub

    ''' <summary>Alt+D on a saved project asks once whether to delete it.</summary>
    <Fact>
    Public Sub ProjectDeleteAsksOnce()
        ' Each question form shown is added to the set; a count of 1 means a single distinct
        ' question was shown.
        Dim asked As New HashSet(Of Form)
        OnMaster(WID.Masters.Accounts.Project,
                 Sub(f)
                     Field(f, "txtName").Text = "Asked Project"
                     Press(f, Keys.Control Or Keys.A)
                     Answering(Sub(q)
                                   asked.Add(q)
                                   q.DialogResult = DialogResult.Yes
                               End Sub, Sub() Press(f, Keys.Alt Or Keys.D))
                 End Sub)
        ' Checked after OnMaster returns, once the screen has been worked.
        Assert.Equal(1, asked.Count)
        Assert.Equal(0, db.Query("HomeCo", "SELECT ID FROM Project WHERE Name = 'Asked Project'").Rows.Count)
    End Sub

    <Fact>
    Public Sub StatutoryMastersCreateAlterDeleteAndRefuseAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Statutory.TCSNatureOfGoods, "txtName", "NatureOfGoods", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.TDSNatureOfPymts, "txtName", "NatureOfPayments", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.ServiceCategory, "txtName", "ServiceTaxCategory", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.DeducteeTypes, "txtName", "DeducteeType", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.FBTAssesseeType, "txtName", "FBTAssesseeType", "ID")
        ' The FBT category grid takes the assessee category in row 2, column 1 and its percentage
        ' in row 2, column 3, filled for both records.
        CreateAlterDeleteRefuse(WID.Masters.Statutory.FBTCategory, "txtName", "FBTCategory", "ID",
                                fill:=Sub(f)
                                          Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                          grd(2, 1).Text = "Employees"
                                          grd(2, 3).Text = "20"
                                      End Sub)
        ' The rate typed at creation must still belong to the record after its rename.
        Assert.Equal("20", db.Query("HomeCo", "SELECT r.EligiblePercentage FROM FBTCategoryRate r, FBTCategory c WHERE r.MasterID = c.ID AND c.Name = 'frmFBTCategory One Mk2' AND r.AssesseeCategory = 'Employees'").Rows.Cast(Of DataRow)().Single()(0))
    End Sub

    <Fact>
    Public Sub ItemAttributeScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Inventory.ItemAttributes, "txtName", "ItemAttribute", "ItemAttributeID")
    End Sub

    <Fact>
    Public Sub VoucherTypeScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Accounts.VoucherTypes, "txtName", "VoucherType", "VoucherType_Id")
    End Sub

    <Fact>
    Public Sub CurrencyScreenCreatesAltersDeletesAndRefusesAnEmptySymbol()
        ' The box is txtCurrencySymbol, but the rows are matched on Currency_Name.
        CreateAlterDeleteRefuse(WID.Masters.Accounts.Currencies, "txtCurrencySymbol", "tblCurrency", "Currency_ID", "Currency_Name")
    End Sub

    <Fact>
    Public Sub DiscountSchemeScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Inventory.DiscountScheme, "txtName", "DiscountScheme", "DiscountSchemeID")
    End Sub

    <Fact>
    Public Sub SmallInventoryMastersRefuseAnEmptyName()
        ' These screens also need a description, so every record gets the same one.
        Dim describe As Action(Of Form) = Sub(f) CType(Field(f, "txtDescription"), Control).Text = "described"
        CreateAlterDeleteRefuse(WID.Masters.Inventory.Brand, "txtBrand", "tblBrand", "ID", fill:=describe)
        CreateAlterDeleteRefuse(WID.Masters.Inventory.Manufacturer, "txtManufacturer", "tblManufacturer", "ID", fill:=describe)
        CreateAlterDeleteRefuse(WID.Masters.Inventory.ExciseTypeOfDuty, "txtExciseTypeOfDuty", "tblExciseTypeOfDuty", "ID", fill:=describe)
        CreateAlterDeleteRefuse(WID.Masters.POS.Tender, "txtName", "tblTender", "ID")
    End Sub

    <Fact>
    Public Sub MachineDefinitionScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.ManufacturingProcess.MachineDefinition, "txtMachineDefinition", "MACHINE_DEFINITION", "MACHINE_DEFINITION_ID", "MACHINE_DEFINITION")
    End Sub

    <Fact>
    Public Sub WorkCenterScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.ManufacturingProcess.WorkCenter, "txtWorkCenter", "WorkCenter", "ID")
    End Sub

    <Fact>
    Public Sub SequenceScreenCreatesAltersDeletesAndRefusesAnEmptyNumber()
        ' The table name is bracketed so it is read as an identifier.
        CreateAlterDeleteRefuse(WID.Masters.ManufacturingProcess.Sequence, "txtSequenceNumber", "[Sequence]", "ID", "SequenceNumber")
    End Sub

    <Fact>
    Public Sub LCMasterScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.LCManagement.LCMaster, "txtName", "tblLCMaster", "iLCMasterId", "LCName")
    End Sub

    ''' <summary>A new class is named for the user (Class N, the name box locked); once saved it can be renamed.</summary>
    <Fact>
    Public Sub CostCentreClassScreenCreatesRenamesDeletesAndRefusesAnEmptyName()
        Dim idOf As Func(Of String, DataRowCollection) = Function(n) db.Query("HomeCo", "SELECT CostCentreClassID FROM CostCentreClass WHERE Name = '" & n & "'").Rows
        Dim count As Func(Of Integer) = Function() db.Query("HomeCo", "SELECT CostCentreClassID FROM CostCentreClass").Rows.Count
        OnMaster(WID.Masters.Accounts.CostCentreClass,
                 Sub(f)
                     Dim name As Control = CType(Field(f, "txtCCClassName"), Control)
                     ' A new class's name box is locked and pre-filled; the first save stores that
                     ' generated name, which is read back from the box.
                     Assert.False(name.Enabled)
                     PressYes(f, Keys.Control Or Keys.A)
                     Dim id As Object = idOf(name.Text).Cast(Of DataRow)().Single()(0)
                     ' The box unlocks once the class is saved, so the rename can be typed and
                     ' must keep the same key.
                     Assert.True(name.Enabled)
                     name.Text = "Regional Classes"
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(id, idOf("Regional Classes").Cast(Of DataRow)().Single()(0))

                     PressYes(f, Keys.Alt Or Keys.C)
                     Dim second As String = name.Text
                     ' Alt+C generates the next name, which starts with "Class ".
                     Assert.StartsWith("Class ", second)
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(1, idOf(second).Count)
                     PressYes(f, Keys.Alt Or Keys.D)
                     Assert.Equal(0, idOf(second).Count)

                     ' Blanking the name after the delete and saving must leave the count
                     ' unchanged.
                     name.Text = ""
                     Dim before As Integer = count()
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(before, count())
                 End Sub)
    End Sub

    ''' <summary>A saved scenario clears the screen; one picked in the list is altered or deleted.</summary>
    <Fact>
    Public Sub ScenarioScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        Dim idOf As Func(Of String, DataRowCollection) = Function(n) db.Query("HomeCo", "SELECT PkScenarioID FROM tblScenario WHERE Name = '" & n & "'").Rows
        Dim count As Func(Of Integer) = Function() db.Query("HomeCo", "SELECT PkScenarioID FROM tblScenario").Rows.Count
        OnMaster(WID.Masters.Accounts.Scenarios,
                 Sub(f)
                     Dim name As Control = CType(Field(f, "txt_Name"), Control)
                     Dim list As ComboBox = CType(Field(f, "cmbUnderView"), ComboBox)
                     PressYes(f, Keys.Alt Or Keys.C)
                     name.Text = "Forecast One"
                     ' Chk_Include checked is stored as IncludeAll true, which is checked after
                     ' the rename.
                     CType(Field(f, "Chk_Include"), CheckBox).Checked = True
                     PressYes(f, Keys.Control Or Keys.A)
                     ' Saving a scenario clears the screen, so "Forecast Two" is typed after a
                     ' fresh Alt+C.
                     Assert.Equal("", name.Text)
                     PressYes(f, Keys.Alt Or Keys.C)
                     name.Text = "Forecast Two"
                     PressYes(f, Keys.Control Or Keys.A)
                     Dim one As Integer = CInt(idOf("Forecast One").Cast(Of DataRow)().Single()(0))
                     Dim two As Integer = CInt(idOf("Forecast Two").Cast(Of DataRow)().Single()(0))

                     ' Selecting by key in cmbUnderView loads that scenario into the name box, and
                     ' the next save alters it in place.
                     list.SelectedValue = one
                     Assert.Equal("Forecast One", name.Text)
                     name.Text = "Forecast One Rev"
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(one, CInt(idOf("Forecast One Rev").Cast(Of DataRow)().Single()(0)))
                     Assert.True(CBool(db.Query("HomeCo", "SELECT IncludeAll FROM tblScenario WHERE PkScenarioID = " & one).Rows(0)(0)))

                     list.SelectedValue = two
                     ' Alt+D deletes the scenario currently picked in the list.
                     PressYes(f, Keys.Alt Or Keys.D)
                     Assert.Equal(0, idOf("Forecast Two").Count)

                     PressYes(f, Keys.Alt Or Keys.C)
                     Dim before As Integer = count()
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(before, count())
                 End Sub)
    End Sub

    ''' <summary>The ledger's values besides its name are stored and shown again when it is picked in the list.</summary>
    <Fact>
    Public Sub LedgerScreenKeepsItsBalanceCreditLimitOptionsAndAliases()
        OnMaster(WID.Masters.Accounts.Ledger,
                 Sub(f)
                     PressYes(f, Keys.Alt Or Keys.C)
                     CType(Field(f, "txtName"), Control).Text = "Kiran Stores"
                     CType(Field(f, "cmbGroups"), ComboBox).SelectedIndex = 0
                     CType(Field(f, "txtOpBal"), Control).Text = "2500"
                     ' cmbDrCr index 1 is stored as BalanceType 1 and shown as "Cr" when the
                     ' ledger is loaded again.
                     CType(Field(f, "cmbDrCr"), ComboBox).SelectedIndex = 1
                     CType(Field(f, "txtCreditLimit"), Control).Text = "40000"
                     CType(Field(f, "chkMaintainBal"), CheckBox).Checked = True
                     CType(Field(f, "txtSalesTaxNo"), Control).Text = "ST-77"
                     ' One alias row is added; it is stored in AliasLedger against the new
                     ' ledger's ID.
                     CType(Field(f, "grdAlias"), DataGridView).Rows.Add("Kiran")
                     PressYes(f, Keys.Control Or Keys.A)
                     Dim row As DataRow = db.Query("HomeCo", "SELECT ID, OpeningBalance, BalanceType, CreditLimit, IsBillwiseOn, SalesTaxNumber FROM LEDGER WHERE Name = 'Kiran Stores'").Rows.Cast(Of DataRow)().Single()
                     Assert.Equal({2500D, 1D, 40000D}, {CDec(row("OpeningBalance")), CDec(row("BalanceType")), CDec(row("CreditLimit"))})
                     Assert.True(CBool(row("IsBillwiseOn")))
                     Assert.Equal("ST-77", row("SalesTaxNumber"))
                     Assert.Equal("Kiran", db.Query("HomeCo", "SELECT Name FROM AliasLedger WHERE LedgerID = " & CInt(row("ID"))).Rows(0)(0))

                     PressYes(f, Keys.Alt Or Keys.C)
                     ' Alt+C empties the credit limit box, so the "40000" seen after picking the
                     ' ledger must come from storage.
                     Assert.Equal("", CType(Field(f, "txtCreditLimit"), Control).Text)
                     CType(Field(f, "cmbUnderView"), ComboBox).SelectedValue = CInt(row("ID"))
                     Assert.Equal("40000", CType(Field(f, "txtCreditLimit"), Control).Text)
                     Assert.Equal("Cr", CType(Field(f, "cmbDrCr"), ComboBox).Text)
                     Assert.Equal(1, CType(Field(f, "grdAlias"), BELMEVEL.Masters.AliasGridView).Aliases.Count)
                 End Sub)
    End Sub

    ''' <summary>The credit limits list every ledger; limits and due days typed are stored on the ledgers and taken off by Alt+D.</summary>
    <Fact>
    Public Sub CreditLimitsAreSetOnTheLedgersAndTakenOff()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Limit Traders')")
        Dim limit As Func(Of Object) = Function() db.Query("HomeCo", "SELECT CreditLimit FROM LEDGER WHERE Name = 'Limit Traders'").Rows(0)(0)
        OnMaster(WID.Masters.Accounts.CreditLimit,
                 Sub(f)
                     Assert.Equal("Credit Limits", f.Text)
                     Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                     ' Grid rows 2 to RowCount are searched (Range(2, RowCount - 1)) for the
                     ' ledger's name in column 2; columns 3 and 4 take the limit and the due days.
                     Dim r As Integer = Enumerable.Range(2, grd.RowCount - 1).Single(Function(i) grd(i, 2).Text = "Limit Traders")
                     grd(r, 3).Text = "15000"
                     grd(r, 4).Text = "30"
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(15000D, CDec(limit()))
                     PressYes(f, Keys.Alt Or Keys.D)
                     ' Alt+D clears the ledger's CreditLimit to NULL; the ledger itself is kept,
                     ' since limit still reads its row.
                     Assert.True(IsDBNull(limit()))
                 End Sub)
    End Sub

    <Fact>
    Public Sub CustomerLedgerScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Accounts.CustomerLedger, "txtName", "LEDGER", "ID",
                                fill:=Sub(f) CType(Field(f, "txtCity"), Control).Text = "Nagpur")
        Assert.Equal("Nagpur", db.Query("HomeCo", "SELECT a.City FROM LedgerAddressDetail a, LEDGER l WHERE a.LedgerID = l.ID AND l.Name = 'frmCustomerLedger One Mk2'").Rows.Cast(Of DataRow)().Single()(0))
    End Sub

    ''' <summary>Statuses are typed on the grid's new last row (Alt+C adds one), altered in place and deleted on their row.</summary>
    <Fact>
    Public Sub ProjectStatusScreenCreatesAltersDeletesAndRefusesAnEmptyStatus()
        Dim idOf As Func(Of String, DataRowCollection) = Function(n) db.Query("HomeCo", "SELECT ID FROM ProjectStatus WHERE Status = '" & n & "'").Rows
        OnMaster(WID.Masters.Accounts.ProjectStatus,
                 Sub(f)
                     Dim grid As GridExtensions.DataEntryGrid = CType(Field(f, "GridControl1"), GridExtensions.DataEntryGrid)
                     ' rowOf searches rows 1 to RowCount for a status, so it finds rows after the
                     ' grid reloads.
                     Dim rowOf As Func(Of String, Integer) = Function(n) Enumerable.Range(1, grid.RowCount).Single(Function(r) grid(r, 1).Text = n)
                     ' The grid's last row is the blank entry row, where a new status is typed.
                     grid(grid.RowCount, 1).CellValue = "Waiting One"
                     PressYes(f, Keys.Control Or Keys.A)
                     Dim id As Object = idOf("Waiting One").Cast(Of DataRow)().Single()(0)
                     grid(rowOf("Waiting One"), 1).CellValue = "Waiting One Mk2"
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(id, idOf("Waiting One Mk2").Cast(Of DataRow)().Single()(0))

                     PressYes(f, Keys.Alt Or Keys.C)
                     ' Alt+C leaves an empty last row to type the second status into.
                     Assert.Equal("", grid(grid.RowCount, 1).Text)
                     grid(grid.RowCount, 1).CellValue = "Waiting Two"
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(1, idOf("Waiting Two").Count)
                     ' The current cell is put on the status's row so Alt+D deletes that status.
                     grid.CurrentCell.MoveTo(rowOf("Waiting Two"), 1)
                     PressYes(f, Keys.Alt Or Keys.D)
                     Assert.Equal(0, idOf("Waiting Two").Count)

                     ' Emptying a saved status and saving must keep its row.
                     grid(rowOf("Waiting One Mk2"), 1).CellValue = ""
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(1, idOf("Waiting One Mk2").Count)
                 End Sub)
    End Sub

    ''' <summary>The rates of exchange list the currencies for the day; a day's selling and buying rates are saved, shown again and deleted.</summary>
    <Fact>
    Public Sub RatesOfExchangeSaveShowAndDeleteADaysRates()
        ' A currency is seeded with a standard rate of 60, so the grid has a known row to find.
        db.Execute("HomeCo", "INSERT INTO tblCurrency (Currency_Name, sCurrencyName, sCurrencyCode) VALUES ('SGD', 'Singapore Dollar', 'SGD')")
        Dim currencyID As Integer = CInt(db.Query("HomeCo", "SELECT Currency_ID FROM tblCurrency WHERE Currency_Name = 'SGD'").Rows(0)(0))
        db.ExecuteWith("HomeCo", "INSERT INTO StandardExchangeRate (CurrencyID, ExchangeDate, MultiplyRate) VALUES (@p0, '2026-01-01', 60)", currencyID)
        OnMaster(WID.Masters.Accounts.RateOfExchange,
                 Sub(f)
                     Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                     ' Currency rows start at row 3 and are matched on column 2 beginning with the
                     ' symbol; column 3 shows the standard rate and column 7 the buying rate.
                     Dim rowOf As Func(Of Integer) = Function() Enumerable.Range(3, grd.RowCount - 2).Single(Function(r) grd(r, 2).Text.StartsWith("SGD"))
                     Assert.Equal(60.0, CDbl(grd(rowOf(), 3).Text))
                     grd(rowOf(), 7).Text = "63.5"
                     PressYes(f, Keys.Control Or Keys.A)
                     Assert.Equal(63.5, CDbl(db.Query("HomeCo", "SELECT MultiplyRate FROM BuyingExchangeRate WHERE CurrencyID = " & currencyID).Rows.Cast(Of DataRow)().Single()(0)))
                     ' The private FillExchangeRatesNew is called for today by reflection, so that
                     ' the grid is reloaded and the 63.5 shown comes from BuyingExchangeRate.
                     f.GetType().GetMethod("FillExchangeRatesNew", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Date.Today})
                     Assert.Equal(63.5, CDbl(grd(rowOf(), 7).Text))
                     ' Row 2 carries the column headings.
                     Assert.Equal("Buying Rate", grd(2, 7).Text)
                     PressYes(f, Keys.Alt Or Keys.D)
                     Assert.Equal(0, db.Query("HomeCo", "SELECT MultiplyRate FROM BuyingExchangeRate WHERE CurrencyID = " & currencyID).Rows.Count)
                 End Sub)
    End Sub

    ''' <summary>Price levels typed in the grid are added, renamed in place or, emptied, deleted.</summary>
    <Fact>
    Public Sub PriceLevelsAreAddedRenamedAndDeleted()
        Dim named As Func(Of String, Integer) = Function(n) db.Query("HomeCo", "SELECT ID FROM PriceList WHERE Name = '" & n & "'").Rows.Count
        ' Each edit runs in a fresh opening of the screen and is saved with OK: the first types
        ' Dealer in the first blank row, the second renames it Dealer Plus, and the third blanks
        ' it.
        For Each edit As Action(Of GridExtensions.DataEntryGrid) In New Action(Of GridExtensions.DataEntryGrid)() {
                Sub(g) g(Enumerable.Range(1, g.RowCount).First(Function(r) g(r, 1).Text = ""), 1).Text = "Dealer",
                Sub(g) g(Enumerable.Range(1, g.RowCount).Single(Function(r) g(r, 1).Text = "Dealer"), 1).Text = "Dealer Plus",
                Sub(g) g(Enumerable.Range(1, g.RowCount).Single(Function(r) g(r, 1).Text = "Dealer Plus"), 1).Text = ""}
            OnMaster(WID.Masters.Inventory.PriceLevel,
                     Sub(f)
                         edit(CType(Field(f, "grd"), GridExtensions.DataEntryGrid))
                         CType(Field(f, "ButtonOK"), Button).PerformClick()
                     End Sub)
            ' After the first and second edits exactly one of the two names is stored; the loop
            ' stops once neither is, which the third edit must bring about.
            If named("Dealer Plus") = 0 AndAlso named("Dealer") = 0 Then Exit For
            Assert.Equal(1, named("Dealer") + named("Dealer Plus"))
        Next
        Assert.Equal(0, named("Dealer") + named("Dealer Plus"))
    End Sub

    ''' <summary>A level renamed, and its new name typed again on a new row in the same opening, is stored once.</summary>
    <Fact>
    Public Sub PriceLevelRenamedAndTypedAgainIsStoredOnce()
        db.Execute("HomeCo", "INSERT INTO PriceList (Name) VALUES ('Trade')")
        OnMaster(WID.Masters.Inventory.PriceLevel,
                 Sub(f)
                     Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                     ' The seeded Trade is renamed Trade B, and Trade B is typed again in the
                     ' first blank row before a single OK, yet only one row may be stored.
                     g(Enumerable.Range(1, g.RowCount).Single(Function(r) g(r, 1).Text = "Trade"), 1).Text = "Trade B"
                     g(Enumerable.Range(1, g.RowCount).First(Function(r) g(r, 1).Text = ""), 1).Text = "Trade B"
                     CType(Field(f, "ButtonOK"), Button).PerformClick()
                 End Sub)
        Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM PriceList WHERE Name = 'Trade B'").Rows.Count)
    End Sub
End Class
