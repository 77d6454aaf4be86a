Imports System.IO
Imports BELMEVEL.SmartList
Imports BELMEVEL.SmartList.ContactsDataSetTableAdapters
Imports DevExpress.XtraPivotGrid

''' <summary>
''' The jobs that read the company database, through the database stand-in: pivot reports,
''' the restore window's data, contacts.
''' </summary>
<Collection("Database")>
Public Class DatabaseTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>
    ''' Any SqlException from the DROP is ignored, so a first run with no such table goes on to
    ''' CREATE. The table, column list and each row's VALUES text are concatenated into the SQL as
    ''' given, so callers write their own brackets and quotes.
    ''' </summary>
    Private Sub Recreate(ByVal table As String, ByVal columns As String, ByVal ParamArray rows() As String)
        Try
            db.Execute(SqlServerFixture.CompanyDatabase, "DROP TABLE " & table)
        Catch ex As SqlClient.SqlException
        End Try
        db.Execute(SqlServerFixture.CompanyDatabase, "CREATE TABLE " & table & " (" & columns & ")")
        For Each r In rows
            db.Execute(SqlServerFixture.CompanyDatabase, "INSERT INTO " & table & " VALUES (" & r & ")")
        Next
    End Sub

    <Fact>
    Public Sub LedgerBalancesLaysLedgersOutByCurrency()
        ' A table stands under the view's name, giving the report three rows over two groups, with
        ' two currencies for Acme.
        Recreate("vw_BELMEVEL_LedgerBalances", "[Group] NVARCHAR(50), Ledger_Name NVARCHAR(50), CCY NVARCHAR(10), [CCY Balance] DECIMAL(18,2), Balance DECIMAL(18,2)",
                 "'Debtors', 'Acme', 'USD', 10, 800", "'Debtors', 'Acme', 'INR', 0, 200", "'Creditors', 'Zeta', 'INR', 0, 50")
        Using pivot As New PivotGridControl
            ' With the spec "Group : Ledger : Currency", the first level becomes a collapsed
            ' filter field and the other two become row fields at indexes 0 and 1, Ledger before
            ' Currency.
            Call New LedgerBalances().LayoutData(pivot, "Group : Ledger : Currency")
            Assert.Equal(3, DirectCast(pivot.DataSource, DataTable).Rows.Count)
            Assert.Equal(PivotArea.FilterArea, pivot.Fields("Group").Area)
            Assert.Equal(PivotArea.RowArea, pivot.Fields("Ledger_Name").Area)
            Assert.Equal(0, pivot.Fields("Ledger_Name").AreaIndex)
            Assert.Equal(PivotArea.RowArea, pivot.Fields("CCY").Area)
            Assert.Equal(1, pivot.Fields("CCY").AreaIndex)
            Assert.Equal(PivotArea.DataArea, pivot.Fields("Balance").Area)
            Assert.False(pivot.Fields("Group").Expanded)
        End Using
    End Sub

    ''' <summary>
    ''' The agent commission report with a date range (the base report's bounds set).
    ''' </summary>
    Private Class DatedCommission
        Inherits AgentCommission
        ''' <summary>
        ''' Sets both the base report's string bounds, formatted with the current culture's short
        ''' date pattern, and its Date bounds.
        ''' </summary>
        Public Sub New(ByVal fromDate As Date, ByVal toDate As Date)
            _FromDate = fromDate.ToString("d")
            StartDate = fromDate
            _ToDate = toDate.ToString("d")
            EndDate = toDate
        End Sub
    End Class

    <Fact>
    Public Sub AgentCommissionKeepsInvoicesWithinTheDatesInclusive()
        ' The rows probe each filter: S1 and S2 sit on January's bounds, S3 is one day after, S4
        ' has an empty Invoice_No, and D1 is a delivery note.
        Recreate("vw_BELMEVEL_SalesReportWithCommission",
                 "Date DATETIME, Voucher_No NVARCHAR(20), Ledger_Name NVARCHAR(50), Agent_Commission_Ledger_Name NVARCHAR(50), Stock_Item_Name NVARCHAR(50), Discount_Amount DECIMAL(18,2), Amount DECIMAL(18,2), Quantity_Billed DECIMAL(18,2), Voucher_Type_Name NVARCHAR(30), Invoice_No NVARCHAR(20)",
                 "'2026-01-01', 'S1', 'Acme', 'Agent A', 'Pen', 0, 100, 1, 'Invoice', 'I1'",
                 "'2026-01-31', 'S2', 'Acme', 'Agent A', 'Pen', 0, 200, 2, 'Invoice', 'I2'",
                 "'2026-02-01', 'S3', 'Acme', 'Agent A', 'Pen', 0, 300, 3, 'Invoice', 'I3'",
                 "'2026-01-15', 'S4', 'Acme', 'Agent A', 'Pen', 0, 400, 4, 'Invoice', ''",
                 "'2026-01-15', 'D1', 'Acme', 'Agent A', 'Pen', 0, 500, 5, 'Delivery Note', ''")
        ' With no dates set, "Invoice Date" returns S1 to S3. S4 differs from them only by its
        ' empty Invoice_No and date, so the empty invoice number is what leaves it out.
        Dim all = New AgentCommission().GetData("Invoice Date")
        Assert.Equal({"S1", "S2", "S3"}, all.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Voucher_No"))).OrderBy(Function(s) s).ToArray())
        ' 1 Jan to 31 Jan keeps S1 and S2, so both bounds count even at midnight on the last day,
        ' while S3 on 1 Feb falls out.
        Dim january = New DatedCommission(#1/1/2026#, #1/31/2026#).GetData("Invoice Date")
        Assert.Equal({"S1", "S2"}, january.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Voucher_No"))).OrderBy(Function(s) s).ToArray())
        ' "Delivery Note Date" selects the delivery-note row D1 alone.
        Dim notes = New AgentCommission().GetData("Delivery Note Date")
        Assert.Equal("D1", CStr(notes.Rows.Cast(Of DataRow)().Single()("Voucher_No")))
    End Sub

    <Fact>
    Public Sub RestoreVouchersListsDeletedVouchersAndClearsTheChosenOnes()
        Recreate("TCHBU", "ID INT, DepositDate DATETIME, Amount DECIMAL(18,2), Export BIT",
                 "1, '2026-03-01', 10, 1", "2, '2026-03-02', 20, 1", "3, '2026-03-03', 30, 1")
        Dim restore As New RestoreVouchers
        Dim dt = restore.GetData().Tables(0)
        Assert.Equal(3, dt.Rows.Count)
        Assert.True(dt.Columns.Contains("Voucher Date"))
        Assert.False(dt.Columns.Contains("DepositDate"))
        Assert.Equal({"Voucher Date"}, restore.GetGroupedColumns().ToArray())

        ' The shared deleted-vouchers table is emptied and refilled from TCHBU, so Clear acts on
        ' exactly these three rows.
        BELMEVEL.Common.GetDeletedVouchers.Clear()
        BELMEVEL.Common.GetDeletedVouchers.Merge(BELMEVEL.UT.GetDataTable("SELECT * FROM TCHBU"))
        ' Clearing "1,3" leaves ID 2 as the only row with Export = 1 and leaves one current row in
        ' the shared table.
        restore.Clear("1,3")
        Dim exported = BELMEVEL.UT.GetDataTable("SELECT ID FROM TCHBU WHERE Export = 1")
        Assert.Equal(2, exported.Rows(0)("ID"))
        Assert.Equal(1, exported.Rows.Count)
        ' CurrentRows leaves out rows marked deleted, so this counts the rows Clear kept.
        Assert.Equal(1, BELMEVEL.Common.GetDeletedVouchers.Select("", "", DataViewRowState.CurrentRows).Length)
    End Sub

    <Fact>
    Public Sub AddressesByNameKeepOnlyNamesStartingWithTheLetter()
        ' Two names start with C. "acme" starts with lower-case a, and "Mac Co" has a C only at
        ' its second word, so neither should pass the letter filter.
        Recreate("Address", "Name NVARCHAR(50), City NVARCHAR(50)", "'Cobalt Traders', 'Pune'", "'acme', 'Mumbai'", "'Carlton', 'Goa'", "'Mac Co', 'Delhi'")
        Dim ds As New ContactsDataSet
        Dim adapter As New AddressTableAdapter
        adapter.FillByName(ds.Address, "C")
        Assert.Equal({"Carlton", "Cobalt Traders"}, ds.Address.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))).OrderBy(Function(s) s).ToArray())
        ' The table still holds two rows after a second fill with the same letter, so repeated
        ' fills do not duplicate them.
        adapter.FillByName(ds.Address, "C")
        Assert.Equal(2, ds.Address.Rows.Count)
        adapter.Fill(ds.Address)
        Assert.Equal(4, ds.Address.Rows.Count)
    End Sub
    ''' <summary>
    ''' Searches all nested controls; Single throws when none or several carry the name.
    ''' </summary>
    Private Shared Function GridOf(ByVal f As System.Windows.Forms.Form, ByVal name As String) As DevExpress.XtraGrid.GridControl
        Return DirectCast(f.Controls.Find(name, True).Single(), DevExpress.XtraGrid.GridControl)
    End Function

    <Fact>
    Public Sub RestoreWindowListsTheDeletedMasters()
        Recreate("TRestoreMaster", "WindowID NVARCHAR(20), Description NVARCHAR(50), Export BIT", "'W1', 'Ledger Acme', 1", "'W2', 'Group Debtors', 1")
        Recreate("TCHBU", "ID INT, DepositDate DATETIME, Export BIT", "1, '2026-03-01', 1")
        Using f As New frmRestoreData
            f.Show()
            System.Windows.Forms.Application.DoEvents()
            Dim grd = GridOf(f, "grd")
            Assert.Equal(2, grd.Rows.Count)
            Assert.Equal("Group Debtors", CStr(DirectCast(grd.Rows(0).DataBoundItem, DataRowView)("Description")))
        End Using
    End Sub

    <Fact>
    Public Sub CustomersListShowsTheAddresses()
        Recreate("Address", "Name NVARCHAR(50), City NVARCHAR(50)", "'Cobalt Traders', 'Pune'", "'acme', 'Mumbai'")
        Using f As New frmCustomersList
            f.Show()
            System.Windows.Forms.Application.DoEvents()
            Assert.Equal(2, GridOf(f, "grdList").Rows.Count)
            Assert.Equal("102", f.GetWindowID())
        End Using
    End Sub
    <Fact>
    Public Sub ContactsWindowShowsTheCardsAndTheLetterTabsNarrowThem()
        ' Three addresses, two starting with C, so the C tab should narrow the cards from 3 to 2.
        Recreate("Address", "Name NVARCHAR(50), City NVARCHAR(50)", "'Cobalt Traders', 'Pune'", "'acme', 'Mumbai'", "'Carlton', 'Goa'")
        Using f As New frmContacts
            f.Show()
            Dim grd = GridOf(f, "grd")
            Assert.IsType(Of DevExpress.XtraGrid.Views.Card.CardView)(grd.MainView)
            Assert.Equal(3, grd.Rows.Count)
            ' The C tab is taken as the directory control's third child, which ties the test to
            ' that control's child order.
            Dim tabC = f.Controls.Find("OutlookDirectoryTagControl1", True).Single().Controls(2)
            ' OnClick is protected on Control, so it is invoked by reflection to act as a click.
            GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tabC, {EventArgs.Empty})
            Assert.Equal(2, grd.Rows.Count)
            Dim basic = grd.MainView
            ' Choosing view option 1 must swap in a new MainView object that is still a card view.
            DirectCast(f.Controls.Find("rgContactsView", True).Single(), DevExpress.XtraEditors.RadioGroup).SelectedIndex = 1
            Assert.NotSame(basic, grd.MainView)
            Assert.IsType(Of DevExpress.XtraGrid.Views.Card.CardView)(grd.MainView)
        End Using
    End Sub
    <Fact>
    Public Sub BrandsListReturnsTheBrandRowsOfTheCompany()
        Recreate("Brand", "Symbol NVARCHAR(20), Name NVARCHAR(50), Entity NVARCHAR(20), [Alert] NVARCHAR(20), [User ID] INT, Users NVARCHAR(20), [Data Entity] NVARCHAR(20), UID INT, CUID INT",
                 "'B1', 'Acme', '', '', 1, '', '', 1, 1", "'B2', 'Zeta', '', '', 1, '', '', 2, 2")
        Dim brands As New Brand
        Assert.Equal("Brands", brands.Title)
        Assert.Equal({"Acme", "Zeta"}, brands.DataTable.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))).OrderBy(Function(s) s).ToArray())
        Assert.Null(New PendingAmountVouchers().DataSet)
    End Sub

    <Fact>
    Public Sub SmartListWindowShowsTheRowsOfTheListItOpensOn()
        Recreate("[Manufacturer]", "Symbol NVARCHAR(20), Name NVARCHAR(50)", "'M1', 'Maker One'", "'M2', 'Maker Two'", "'M3', 'Maker Three'")
        Using f As New frmSmartList(New Manufacturer)
            f.Show()
            System.Windows.Forms.Application.DoEvents()
            Assert.Equal(3, GridOf(f, "grd").Rows.Count)
            Assert.Equal("Manufacturers", CStr(DirectCast(f.Controls.Find("cboViews", True).Single(), DevExpress.XtraEditors.LookUpEdit).EditValue))
        End Using
    End Sub
    <Fact>
    Public Sub BarcodeLabelsWindowOffersTheSheetFormatsAndPresetsTheFirst()
        ' Two sheet formats, 3×6 and 6×6: the window should list both and preset the row spinner
        ' to the first format's 3 rows.
        Recreate("Uom_Conversion", "Row INT, [Column] INT", "3, 6", "6, 6")
        Recreate("ITEM", "Part_No NVARCHAR(20), Name NVARCHAR(50)")
        db.Execute(SqlServerFixture.CompanyDatabase, "CREATE PROCEDURE Smart_List_Barcode_GetItems AS SELECT Part_No AS [Part No], Name FROM ITEM")
        Dim t = GetType(SmartListView).Assembly.GetType("BELMEVEL.SmartList.frmCustomize")
        ' frmCustomize is created through a non-public constructor taking one Boolean, passed
        ' True.
        Using f = DirectCast(Activator.CreateInstance(t, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic, Nothing, New Object() {True}, Nothing), System.Windows.Forms.Form)
            f.Show()
            Dim row = DirectCast(f.Controls.Find("numUpDownRow", True).Single(), DevExpress.XtraEditors.SpinEdit)
            Assert.Equal(2, DirectCast(f.Controls.Find("cmbLabelFormat", True).Single(), System.Windows.Forms.ComboBox).Items.Count)
            Assert.Equal(3D, row.Value)
            f.DialogResult = System.Windows.Forms.DialogResult.OK
        End Using
    End Sub
End Class
