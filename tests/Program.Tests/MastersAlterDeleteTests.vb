' Alters and deletes masters through their screens and checks the HomeCo rows after each step. The
' cases are a ledger renamed twice and deleted, and sixteen gallery-opened masters run through one
' shared save, rename, rename and delete cycle. Further cases cover a project moved under another
' with a status, currency exchange rates, and a window whose security level only allows display.
' SaveAlterTwiceDelete holds the shared cycle. MastersOpenedFromTheGallerySaveAlterTwiceAndDelete
' runs it once per master and collects failures, so one broken screen does not hide the others.
Imports BELMEVEL

''' <summary>Masters altered and then deleted from their screens, on the company database HomeCo.</summary>
<Collection("Company")>
Public Class MastersAlterDeleteTests
    ''' <summary>
    ''' Database handle from the Company collection's fixture, used to seed rows and read them back.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub LedgerPickedRenamedTwiceThenDeleted()
        ' The ledger is inserted directly so the test starts from an existing row and can look up
        ' its ID.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Rao Brothers', 280)")
        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Rao Brothers'").Rows(0)(0))
        OnMaster(WID.Masters.Accounts.Ledger,
            Sub(f)
                ' Find with True also searches nested containers; choosing the ledger's ID in
                ' cmbUnderView loads it onto the screen for altering.
                CType(f.Controls.Find("cmbUnderView", True).First(), ComboBox).SelectedValue = id
                ' More than one control can be named txtName, so the visible one is taken.
                Dim name As Control = f.Controls.Find("txtName", True).First(Function(c) c.Visible)
                name.Text = "Rao Brothers Ltd"
                Press(f, Keys.Control Or Keys.A)
                ' Second rename with the same ledger still loaded; the check by ID below shows
                ' that both saves updated the original row.
                name.Text = "Rao Bros"
                Press(f, Keys.Control Or Keys.A)
                Assert.Equal("Rao Bros", CStr(db.Query("HomeCo", "SELECT Name FROM LEDGER WHERE ID = " & id).Rows(0)(0)))
                ' Alt+D on the loaded ledger, after which no row with that ID may remain.
                PressYes(f, Keys.Alt Or Keys.D)
            End Sub)
        Assert.Equal(0, db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE ID = " & id).Rows.Count)
    End Sub

    ''' <summary>
    ''' On the master of sWID as the gallery opens it (no Alt+C): name "X A" typed in nameBox, Ctrl+A; renamed
    ''' twice, Ctrl+A each (the same row); Alt+D (no row left). X is the screen's class.
    ''' </summary>
    Private Sub SaveAlterTwiceDelete(ByVal sWID As String, ByVal nameBox As String, ByVal table As String, ByVal key As String, Optional ByVal nameColumn As String = "Name", Optional ByVal fill As Action(Of Form) = Nothing)
        ' named lists rows whose name starts with n, so n = X & " A" also matches the renamed X A1
        ' and X A2. A save that made a copy instead of an update would leave two rows and fail
        ' Single.
        Dim named As Func(Of String, DataRowCollection) = Function(n) db.Query("HomeCo", "SELECT " & nameColumn & " FROM " & table & " WHERE " & nameColumn & " LIKE '" & n & "%'").Rows
        OnMaster(sWID,
            Sub(f)
                ' The class name prefixes every value, so for a screen of class frmBrand the names
                ' run frmBrand A, frmBrand A1, frmBrand A2 and do not clash with other masters'
                ' rows.
                Dim x As String = f.GetType().Name
                Dim name As Control = CType(Field(f, nameBox), Control)
                ' [step] holds the stage in progress for the message built in Catch.
                Dim [step] As String = "create"
                Try
                    name.Text = x & " A"
                    ' fill sets any other field a screen needs before saving, such as a group or a
                    ' description.
                    If fill IsNot Nothing Then fill(f)
                    PressYes(f, Keys.Control Or Keys.A)
                    Assert.Equal(1, named(x & " A").Count)
                    ' The loop reuses [step] as its variable, so a failure inside it is reported
                    ' as " A1" or " A2".
                    For Each [step] In New String() {" A1", " A2"}
                        name.Text = x & [step]
                        PressYes(f, Keys.Control Or Keys.A)
                        ' Single requires exactly one matching row, and that row must carry the
                        ' new name.
                        Assert.Equal(x & [step], CStr(named(x & " A").Cast(Of DataRow)().Single()(0)))
                    Next
                    [step] = "delete"
                    PressYes(f, Keys.Alt Or Keys.D)
                    Assert.Equal(0, named(x & " A").Count)
                Catch ex As Exception
                    ' Wraps the failure with class and stage, for example "frmBrand  A2: ..." (the
                    ' stage keeps its leading space), and keeps the original as inner exception.
                    Throw New Exception(x & " " & [step] & ": " & ex.Message, ex)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub MastersOpenedFromTheGallerySaveAlterTwiceAndDelete()
        ' Screens that need a description are given one through fill.
        Dim describe As Action(Of Form) = Sub(f) CType(Field(f, "txtDescription"), Control).Text = "described"
        Dim failed As New List(Of String)
        ' Each master is a closure so they run one at a time inside Try; the optional arguments
        ' name the column when it isn't Name, e.g. Currency_Name for currencies.
        For Each run As Action In New Action() {
            Sub() SaveAlterTwiceDelete(WID.Masters.Accounts.Ledger, "txtName", "LEDGER", "ID", fill:=Sub(f) CType(Field(f, "cmbGroups"), ComboBox).SelectedIndex = 0),
            Sub() SaveAlterTwiceDelete(WID.Masters.Inventory.StockItems, "txtName", "tblStockItem", "ID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Accounts.Project, "txtName", "Project", "ID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Statutory.TCSNatureOfGoods, "txtName", "NatureOfGoods", "ID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Statutory.DeducteeTypes, "txtName", "DeducteeType", "ID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Inventory.ItemAttributes, "txtName", "ItemAttribute", "ItemAttributeID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Accounts.VoucherTypes, "txtName", "VoucherType", "VoucherType_Id"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Accounts.Currencies, "txtCurrencySymbol", "tblCurrency", "Currency_ID", "Currency_Name"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Inventory.DiscountScheme, "txtName", "DiscountScheme", "DiscountSchemeID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.Inventory.Brand, "txtBrand", "tblBrand", "ID", fill:=describe),
            Sub() SaveAlterTwiceDelete(WID.Masters.Inventory.Manufacturer, "txtManufacturer", "tblManufacturer", "ID", fill:=describe),
            Sub() SaveAlterTwiceDelete(WID.Masters.Inventory.ExciseTypeOfDuty, "txtExciseTypeOfDuty", "tblExciseTypeOfDuty", "ID", fill:=describe),
            Sub() SaveAlterTwiceDelete(WID.Masters.ManufacturingProcess.MachineDefinition, "txtMachineDefinition", "MACHINE_DEFINITION", "MACHINE_DEFINITION_ID", "MACHINE_DEFINITION"),
            Sub() SaveAlterTwiceDelete(WID.Masters.ManufacturingProcess.WorkCenter, "txtWorkCenter", "WorkCenter", "ID"),
            Sub() SaveAlterTwiceDelete(WID.Masters.ManufacturingProcess.Sequence, "txtSequenceNumber", "[Sequence]", "ID", "SequenceNumber"),
            Sub() SaveAlterTwiceDelete(WID.Masters.LCManagement.LCMaster, "txtName", "tblLCMaster", "iLCMasterId", "LCName")}
            Try
                run()
            Catch ex As Exception
                ' Only the message is kept, since it already names the class and stage.
                failed.Add(ex.Message)
            End Try
        Next
        ' All failures are reported together, one per line.
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub ProjectPickedInItsListIsAlteredUnderAParentWithAStatus()
        ' Two projects and a status are inserted so the IDs chosen on the screen are known; both
        ' projects start with UnderID and StatusID 0.
        db.Execute("HomeCo", "INSERT INTO Project (Name, UnderID, StatusID) VALUES ('Site A', 0, 0)")
        db.Execute("HomeCo", "INSERT INTO Project (Name, UnderID, StatusID) VALUES ('Site B', 0, 0)")
        db.Execute("HomeCo", "INSERT INTO ProjectStatus (Status) VALUES ('Running')")
        Dim idOf As Func(Of String, Integer) = Function(sql) CInt(db.Query("HomeCo", sql).Rows(0)(0))
        Dim a As Integer = idOf("SELECT ID FROM Project WHERE Name = 'Site A'")
        Dim b As Integer = idOf("SELECT ID FROM Project WHERE Name = 'Site B'")
        Dim running As Integer = idOf("SELECT ID FROM ProjectStatus WHERE Status = 'Running'")
        OnMaster(WID.Masters.Accounts.Project,
            Sub(f)
                ' Picking B in cmbUnderView loads it onto the screen, which the name check
                ' confirms before anything is changed.
                CType(Field(f, "cmbUnderView"), ComboBox).SelectedValue = b
                Dim name As Control = CType(Field(f, "txtName"), Control)
                Assert.Equal("Site B", name.Text)
                name.Text = "Site B Annex"
                ' cmbUnder moves B under A and cmbStatus sets the status, both chosen by ID.
                CType(Field(f, "cmbUnder"), ComboBox).SelectedValue = a
                CType(Field(f, "cmbStatus"), ComboBox).SelectedValue = running
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Dim row As DataRow = db.Query("HomeCo", "SELECT Name, UnderID, StatusID FROM Project WHERE ID = " & b).Rows(0)
        ' The three values are compared as strings, so the IDs match whatever numeric type the
        ' columns come back as.
        Assert.Equal({"Site B Annex", CStr(a), CStr(running)}, {CStr(row(0)), CStr(row(1)), CStr(row(2))})
    End Sub

    <Fact>
    Public Sub CurrencySavedTwiceKeepsItsRateOnceAndTheNextStartsWithNone()
        ' Counts exchange rate rows joined to the currency whose name is symbol.
        Dim rateCount As Func(Of String, Integer) = Function(symbol) db.Query("HomeCo", "SELECT r.MultiplyRate FROM StandardExchangeRate r, tblCurrency c WHERE r.CurrencyID = c.Currency_ID AND c.Currency_Name = '" & symbol & "'").Rows.Count
        OnMaster(WID.Masters.Accounts.Currencies,
            Sub(f)
                Dim symbol As Control = CType(Field(f, "txtCurrencySymbol"), Control)
                symbol.Text = "CHF"
                Dim rates As GridExtensions.DataEntryGrid = CType(Field(f, "grdStdRate"), GridExtensions.DataEntryGrid)
                ' Row 3 of the rate grid takes the date in column 3 and the multiply rate in
                ' column 4.
                rates(3, 3).Text = "01-04-2024"
                rates(3, 4).Text = "93.5"
                Press(f, Keys.Control Or Keys.A)
                ' The second save must leave one rate row for CHF, not add another.
                Press(f, Keys.Control Or Keys.A)
                Assert.Equal(1, rateCount("CHF"))
                ' Alt+C clears the screen, and the rate cell has to come back empty so the next
                ' currency does not inherit CHF's rate.
                Press(f, Keys.Alt Or Keys.C)
                Assert.Equal("", rates(3, 4).Text)
                symbol.Text = "SEK"
                ' SEK is saved with no rate, which is checked after the screen has closed.
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Assert.Equal(0, rateCount("SEK"))
        Assert.Equal(1, db.Query("HomeCo", "SELECT Currency_ID FROM tblCurrency WHERE Currency_Name = 'SEK'").Rows.Count)
    End Sub

    ''' <summary>
    ''' The gallery opens a master to be altered only when the company's security (Tools > Security) lets
    ''' its window be altered: at level 1 (display and print) the user is told, and no screen opens; at 2 it opens.
    ''' </summary>
    <Fact>
    Public Sub MasterWhoseWindowMayOnlyBeDisplayedIsNotOpenedToAlter()
        ' Level 1 is set for the Brand window only, and Finally removes every gemSecurity row.
        db.Execute("HomeCo", "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & WID.Masters.Inventory.Brand & "', 'Brand', 1)")
        Try
            WithMain(Sub(main)
                         ' Answering closes each message box and returns the texts shown while the
                         ' factory tries to open the brand screen.
                         Dim seen As List(Of String) = VoucherJobsTests.Answering(Sub(box) box.Close(), Sub() Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Inventory.Brand))
                         Assert.Equal({"You do not have the rights to open this window."}, seen)
                         Assert.Empty(main.MdiChildren.OfType(Of BELMEVEL.Masters.frmBrand)())
                         ' Raising the level to 2 lets the same factory call open frmBrand.
                         db.Execute("HomeCo", "UPDATE gemSecurity SET SecurityLevel = 2")
                         Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Inventory.Brand)
                         Assert.Single(main.MdiChildren.OfType(Of BELMEVEL.Masters.frmBrand)())
                     End Sub)
        Finally
            db.Execute("HomeCo", "DELETE FROM gemSecurity")
        End Try
    End Sub
End Class
