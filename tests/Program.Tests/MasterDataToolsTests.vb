' Tests the masters tools end to end and checks their results with SQL. Ledgers and stock items
' are first made by driving their screens. Then XML export and import, Excel templates and their
' import into a second company, bulk edit, user-defined fields and auto-create are run. OnScreen
' opens either a master screen, by its WID string through the masters factory, or a given form as
' an MDI child; it hands the active child to a callback and then disposes the main window. Imports
' run twice and auto-create presses Generate twice, and counts of 1 check that repeating them
' makes no duplicates.
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' The masters gallery's tools on the masters made on their screens (013): XML and
''' Excel export and import into a second company, bulk edit, user-defined fields, auto-create.
''' </summary>
<Collection("Company")>
Public Class MasterDataToolsTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the master screen of sWID (or the tool screen) in the main window as the gallery does, runs drive on it and closes the main window.</summary>
    Private Shared Sub OnScreen(ByVal screen As Object, ByVal drive As Action(Of Form))
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            ' A Form argument is shown as a child of the main window; anything else is taken as a
            ' WID string for the masters factory.
            If TypeOf screen Is Form Then
                CType(screen, Form).MdiParent = main
                CType(screen, Form).Show()
            Else
                Call New BELMEVEL.Masters.MasterFactory().Show(CStr(screen))
            End If
            Application.DoEvents()
            ' The callback gets whichever MDI child is active, which is expected to be the screen
            ' just opened.
            drive(main.ActiveMdiChild)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    Private Shared Function Find(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True).First(Function(c) c.Visible)
    End Function


    ''' <summary>Makes a ledger under the group on the ledger screen (Alt+C, name, Under, Ctrl+A).</summary>
    Private Shared Sub MakeLedger(ByVal name As String, ByVal group As Integer)
        OnScreen(WID.Masters.Accounts.Ledger, Sub(f)
                                                  Press(f, Keys.Alt Or Keys.C)
                                                  Find(f, "txtName").Text = name
                                                  CType(Find(f, "cmbGroups"), ComboBox).SelectedValue = group
                                                  Press(f, Keys.Control Or Keys.A)
                                              End Sub)
    End Sub

    ''' <summary>Makes a stock item on the stock item screen (Alt+C, name, Ctrl+A).</summary>
    Private Shared Sub MakeStockItem(ByVal name As String)
        OnScreen(WID.Masters.Inventory.StockItems, Sub(f)
                                                       Press(f, Keys.Alt Or Keys.C)
                                                       CType(Field(f, "txtName"), Control).Text = name
                                                       Press(f, Keys.Control Or Keys.A)
                                                   End Sub)
    End Sub

    ''' <summary>
    ''' Returns the number of rows the query yields, so callers select a column rather than
    ''' COUNT(*).
    ''' </summary>
    Private Function Count(ByVal company As String, ByVal sql As String) As Integer
        Return db.Query(company, sql).Rows.Count
    End Function

    <Fact>
    Public Sub MastersMadeOnTheirScreensGoThroughXmlIntoASecondCompanyOnce()
        ' This group is made only in HomeCo, so the second company can get it only through the
        ' XML.
        db.Execute("HomeCo", "INSERT INTO [Group] (Name, ParentID, Nature) VALUES ('Field Agents', 30, 4)")
        Dim agents As Integer = CInt(db.Query("HomeCo", "SELECT GroupID FROM [Group] WHERE Name = 'Field Agents'").Rows(0)(0))
        MakeLedger("Xml Ledger One", 200)
        MakeLedger("Xml Ledger Two", agents)
        MakeStockItem("Xml Item One")
        MakeStockItem("Xml Item Two")
        ' A GUID in N format (32 hex digits, no hyphens) makes the temporary file name unique for
        ' each run.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "masters-" & Guid.NewGuid().ToString("N") & ".xml")
        Call New BELMEVEL.Masters.MasterXML().Export(BELMEVEL.Masters.eMaster.AllMasters, file)
        Dim xml As String = IO.File.ReadAllText(file)
        Assert.Contains("Xml Ledger Two", xml)
        Assert.Contains("Xml Item Two", xml)
        db.CreateCompanyDatabase("XmlSecondCo")
        Try
            ' The group count before import, so the later check can require exactly one new group.
            Dim groups As Integer = Count("XmlSecondCo", "SELECT GroupID FROM [Group]")
            Assert.True(New BELMEVEL.Masters.MasterXML().ImportAllMasters("XmlSecondCo", xml))
            ' The same XML is imported a second time, and every count below must still be 1.
            Assert.True(New BELMEVEL.Masters.MasterXML().ImportAllMasters("XmlSecondCo", xml))
            Assert.Equal(1, Count("XmlSecondCo", "SELECT ID FROM LEDGER WHERE Name = 'Xml Ledger One' AND ParentID = 200"))
            ' Field Agents is matched by name and by parent 30, since its GroupID in the second
            ' company need not equal the one in HomeCo.
            Assert.Equal(1, Count("XmlSecondCo", "SELECT l.ID FROM LEDGER l JOIN [Group] g ON g.GroupID = l.ParentID WHERE l.Name = 'Xml Ledger Two' AND g.Name = 'Field Agents' AND g.ParentID = 30"))
            Assert.Equal(1, Count("XmlSecondCo", "SELECT ID FROM tblStockItem WHERE Name = 'Xml Item Two'"))
            ' Only Field Agents may be added to the groups.
            Assert.Equal(groups + 1, Count("XmlSecondCo", "SELECT GroupID FROM [Group]"))
            ' Voucher types must number the same in both companies after the import.
            Assert.Equal(Count("HomeCo", "SELECT VoucherType_Id FROM VoucherType"), Count("XmlSecondCo", "SELECT VoucherType_Id FROM VoucherType"))
        Finally
            ' Runs even when an assert fails, resetting the shared CompanyConnect values so later
            ' tests do not keep them.
            BELMEVEL.Masters.CompanyConnect.Company = Nothing
            BELMEVEL.Masters.CompanyConnect.CompanyLogo = ""
        End Try
    End Sub

    ''' <summary>Opens the exported list file, lets fill write the cells the user adds to each row after the name (row, name) and saves it.</summary>
    Private Shared Sub FillIn(ByVal file As String, ByVal fill As Action(Of Syncfusion.XlsIO.IRange, String))
        Dim book As Syncfusion.XlsIO.IWorkbook = New Syncfusion.XlsIO.ExcelEngine().Excel.Workbooks.Open(file)
        Dim sheet As Syncfusion.XlsIO.IWorksheet = book.Worksheets(0)
        ' Row 1 of the sheet is skipped. sheet.Rows is zero-based, hence r - 1, while the name
        ' cell is addressed by one-based row r and column 1.
        For r As Integer = 2 To sheet.Rows.Length
            fill(sheet.Rows(r - 1), sheet.Range.Range(r, 1).Text)
        Next
        book.SaveAs(file)
    End Sub

    <Fact>
    Public Sub ListsExportedToExcelImportBackIntoASecondCompanyUnderTheirGroupsOnce()
        MakeLedger("Excel Ledger One", 200)
        MakeLedger("Excel Ledger Two", 160)
        MakeStockItem("Excel Item One")
        MakeStockItem("Excel Item Two")
        Dim ledgers As String = IO.Path.Combine(IO.Path.GetTempPath(), "ledgers-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim items As String = IO.Path.Combine(IO.Path.GetTempPath(), "items-" & Guid.NewGuid().ToString("N") & ".xls")
        ' The templates are written while the current database is still HomeCo.
        Call New BELMEVEL.Masters.ExportToExcel().CreateLedgerTemplate(ledgers)
        Call New BELMEVEL.Masters.ExportToExcel().CreateStockItemTemplate(items)
        ' The user fills in the columns after the names: a ledger's group; an item's stock group, category, re-order level, unit and VAT class.
        FillIn(ledgers, Sub(row, name) row.Range(1, 2).Text = If(name = "Excel Ledger Two", "Sundry Creditors", "Sundry Debtors"))
        FillIn(items, Sub(row, name)
                          row.Range(1, 3).Text = "Metals"
                          row.Range(1, 4).Text = "Raw"
                          row.Range(1, 6).Text = "10"
                          row.Range(1, 8).Text = "Nos"
                          row.Range(1, 14).Text = "VAT 12.5%"
                      End Sub)
        db.CreateCompanyDatabase("ExcelSecondCo")
        Try
            ' The imports run with gCompany.Database set to the second company, and Finally
            ' restores HomeCo even when an import throws.
            gCompany.Database = "ExcelSecondCo"
            ' Both lists are imported twice, so the counts of 1 below show that the second pass
            ' adds no duplicate ledger, item, group or unit.
            For i As Integer = 1 To 2
                For Each list As String() In {New String() {"Ledger Master", ledgers}, New String() {"Stock Item Master", items}}
                    OnScreen(WID.Others.Import, Sub(f)
                                                    CType(Field(f, "cmbEntity"), ComboBox).SelectedItem = list(0)
                                                    CType(Field(f, "txtPath"), Control).Text = list(1)
                                                    Answering(New Queue(Of String)(), Sub() CType(Field(f, "btnImport"), Button).PerformClick())
                                                End Sub)
                Next
            Next
        Finally
            gCompany.Database = "HomeCo"
        End Try
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT ID FROM LEDGER WHERE Name = 'Excel Ledger One' AND ParentID = 200"))
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT ID FROM LEDGER WHERE Name = 'Excel Ledger Two' AND ParentID = 160"))
        ' Sundry Creditors must exist once in the second company, however many rows named it.
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT GroupID FROM [Group] WHERE Name = 'Sundry Creditors'"))
        ' Excel Item One is checked for the stock group name Metals filled into its row.
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT ID FROM tblStockItem WHERE Name = 'Excel Item One' AND StockGroupName = 'Metals'"))
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT ID FROM tblStockItem WHERE Name = 'Excel Item Two'"))
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT StockGroupID FROM StockGroup WHERE Name = 'Metals'"))
        Assert.Equal(1, Count("ExcelSecondCo", "SELECT iUnitOfMeasureID FROM tblUnitOfMeasurements WHERE sSymbol = 'Nos'"))
    End Sub

    <Fact>
    Public Sub BulkEditRenamesALedgerThatTheLedgerScreenThenLists()
        MakeLedger("Bulk Old Name", 200)
        ' The bulk edit form is passed as a Form, so OnScreen makes it an MDI child instead of
        ' going through the factory.
        OnScreen(New BELMEVEL.Masters.frmEditMasters, Sub(f)
                                                          CType(Field(f, "cmbMasters"), ComboBox).SelectedItem = "LedgerMaster"
                                                          Dim grid As DataGridView = CType(Field(f, "grd"), DataGridView)
                                                          ' Single requires exactly one grid row with the old
                                                          ' name. Its Name cell is edited in place before
                                                          ' barSave is clicked.
                                                          grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Name").Value) = "Bulk Old Name").Cells("Name").Value = "Bulk New Name"
                                                          CType(Field(f, "barSave"), DevExpress.XtraBars.BarItem).PerformClick()
                                                      End Sub)
        OnScreen(WID.Masters.Accounts.Ledger, Sub(f)
                                                  Dim list As ComboBox = CType(Find(f, "cmbUnderView"), ComboBox)
                                                  ' GetItemText gives each item's display text, since
                                                  ' the list items need not be strings.
                                                  Assert.Contains("Bulk New Name", list.Items.Cast(Of Object)().Select(Function(i) list.GetItemText(i)))
                                              End Sub)
    End Sub

    <Fact>
    Public Sub LedgerScreenCreatesAUserDefinedFieldAndStoresItsValue()
        OnScreen(WID.Masters.Accounts.Ledger, Sub(f)
                                                  Press(f, Keys.Alt Or Keys.C)
                                                  Find(f, "txtName").Text = "Udf Ledger"
                                                  ' The ledger is saved before the field buttons are
                                                  ' used.
                                                  CType(Find(f, "cmbGroups"), ComboBox).SelectedIndex = 0
                                                  Press(f, Keys.Control Or Keys.A)
                                                  ' The queued text is consumed by the dialogs the
                                                  ' buttons open. The asserts expect Credit Officer to
                                                  ' become the field CREDIT_OFFICER on LEDGER, with M.
                                                  ' Rao as its value for Udf Ledger.
                                                  Answering(New Queue(Of String)({"Credit Officer"}), Sub() CType(Field(f, "cmdCreateUDFField"), Button).PerformClick())
                                                  Answering(New Queue(Of String)({"M. Rao"}), Sub() CType(Field(f, "cmdEnterUDFData"), Button).PerformClick())
                                              End Sub)
        Assert.Equal(1, Count("HomeCo", "SELECT MT_PRIMARYID FROM S_MST_UDF WHERE MT_TABLE = 'LEDGER' AND MT_FIELD = 'CREDIT_OFFICER'"))
        Assert.Equal(1, Count("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Udf Ledger' AND CREDIT_OFFICER = 'M. Rao'"))
    End Sub

    ''' <summary>Ticks the tree nodes of an auto-create screen whose text starts with one of names and presses Generate (twice).</summary>
    Private Shared Sub Generate(ByVal screen As Form, ByVal ParamArray names() As String)
        OnScreen(screen, Sub(f)
                             Dim tree As TreeView = CType(Field(f, "tlAccounts"), TreeView)
                             ' A depth-first walk with an explicit stack visits every node,
                             ' including the children of unticked nodes.
                             Dim nodes As New Stack(Of TreeNode)(tree.Nodes.Cast(Of TreeNode)())
                             While nodes.Count > 0
                                 Dim n As TreeNode = nodes.Pop()
                                 ' Matching is by prefix, so a name ticks every node whose text
                                 ' begins with it.
                                 If names.Any(Function(s) n.Text.StartsWith(s)) Then n.Checked = True
                                 For Each c As TreeNode In n.Nodes
                                     nodes.Push(c)
                                 Next
                             End While
                             ' Generate is pressed twice; the counts of 1 in the tests check that
                             ' the second press adds nothing.
                             For i As Integer = 1 To 2
                                 Answering(New Queue(Of String)(), Sub() CType(Field(f, "cmdGenerate"), DevExpress.XtraEditors.SimpleButton).PerformClick())
                             Next
                         End Sub)
    End Sub

    <Fact>
    Public Sub AutoCreateMakesTheTaxLedgersOfTheTickedGroupsAndTheTickedUnitsOnce()
        ' Ticking Duties & Taxes and Sales Accounts should make the output VAT ledger under 140
        ' and the sales ledger under 230. No purchase ledger should be made, because its group is
        ' not ticked.
        Generate(New BELMEVEL.Masters.FrmAutoLedger, "Duties & Taxes", "Sales Accounts")
        Assert.Equal(1, Count("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Output VAT 12.5%' AND ParentID = 140"))
        Assert.Equal(1, Count("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Sales 12.5% Tax Rate' AND ParentID = 230"))
        Assert.Equal(0, Count("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Purchase 12.5% Tax Rate'"))
        ' Only Nos and Kgs are ticked, so Ltr must not be created.
        Generate(New BELMEVEL.Masters.FrmAutoUnitOfMeasurement, "Nos", "Kgs")
        Assert.Equal(1, Count("HomeCo", "SELECT iUnitOfMeasureID FROM tblUnitOfMeasurements WHERE sSymbol = 'Nos'"))
        Assert.Equal(1, Count("HomeCo", "SELECT iUnitOfMeasureID FROM tblUnitOfMeasurements WHERE sSymbol = 'Kgs'"))
        Assert.Equal(0, Count("HomeCo", "SELECT iUnitOfMeasureID FROM tblUnitOfMeasurements WHERE sSymbol = 'Ltr'"))
    End Sub
End Class
