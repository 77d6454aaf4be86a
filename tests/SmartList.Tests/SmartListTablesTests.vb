' Creates a company database once per test class run. Each test inserts a row into a master or
' voucher table, builds the matching list and checks that a named column of its data table
' contains the value. Voucher inserts a ledger named after the voucher number, a voucher of the
' given type and one accounting line linking the two. The type-filtered lists are tested by adding
' a voucher of a type the list should take beside a type-1 voucher it should leave out.
Imports BELMEVEL.SmartList

''' <summary>
''' Each smart list returns the rows of a company database made from Company.sql, from the
''' tables the masters and vouchers keep them in.
''' </summary>
<Collection("Database")>
Public Class SmartListTablesTests
    Implements IDisposable

    Private Const Company As String = "SLCompany"
    Private Shared made As Boolean
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
        ' Shared flag, so later test instances reuse the database and every row earlier tests
        ' inserted.
        If Not made Then db.CreateCompanyDatabase(Company) : made = True
        BELMEVEL.UtilityGlobals.gCompany.Database = Company
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    Private Sub Insert(ByVal sql As String, ByVal ParamArray values() As Object)
        ' Values bind in order to the parameters as they appear in the SQL.
        db.ExecuteWith(Company, sql, values)
    End Sub

    Private Shared Function Column(ByVal list As BaseSmartListItem, ByVal name As String) As String()
        ' Convert.ToString turns a DBNull cell into an empty string instead of throwing.
        Return list.DataTable.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(name))).ToArray()
    End Function

    ''' <summary>A voucher of a type with one line on a new ledger.</summary>
    Private Sub Voucher(ByVal typeID As Integer, ByVal number As String, ByVal day As Date)
        ' The ledger is named after the voucher number, so the voucher "J-101" gives the ledger
        ' "Ledger J-101".
        Insert("INSERT INTO LEDGER (Name) VALUES (@n)", "Ledger " & number)
        Insert("INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate, Amount) VALUES (@t, @n, @d, 100)", typeID, number, day)
        ' MAX picks the voucher and ledger just inserted, which assumes keys grow with each
        ' insert.
        Insert("INSERT INTO AccountingAllocations (VouchersID, LedgerID, Amount) SELECT MAX(VouchersID), (SELECT MAX(ID) FROM LEDGER), 100 FROM Vouchers")
    End Sub

    <Fact>
    Public Sub CurrencyListShowsTheCurrencies()
        Insert("INSERT INTO tblCurrency (Currency_Name, sCurrencyCode) VALUES (@n, 'XCD')", "East Caribbean Dollar")
        ' The currency list shows Currency_Name under its Symbol column.
        Assert.Contains("East Caribbean Dollar", Column(New Currency, "Symbol"))
    End Sub

    <Fact>
    Public Sub CostCategoryListShowsTheCategories()
        Insert("INSERT INTO CostCategory (Name) VALUES (@n)", "Primary Cost Category")
        Assert.Contains("Primary Cost Category", Column(New CostCategory, "Name"))
    End Sub

    <Fact>
    Public Sub CostCentreClassListShowsTheClasses()
        Insert("INSERT INTO CostCentreClass (Name) VALUES (@n)", "Overheads")
        ' The cost centre class list shows the class's Name under its Symbol column.
        Assert.Contains("Overheads", Column(New CostCentreClass, "Symbol"))
    End Sub

    <Fact>
    Public Sub GroupListShowsTheGroups()
        Insert("INSERT INTO [Group] (Name, ParentID) VALUES (@n, 0)", "Sundry Debtors")
        ' Contains passes whether or not a group of this name was already in the database.
        Assert.Contains("Sundry Debtors", Column(New Group, "Name"))
    End Sub

    <Fact>
    Public Sub LedgerListShowsTheLedgers()
        Insert("INSERT INTO LEDGER (Name, Telephone) VALUES (@n, '555')", "Acme Traders")
        Assert.Contains("Acme Traders", Column(New Ledger, "Name Of Ledger"))
    End Sub

    <Fact>
    Public Sub ProjectListShowsTheProjects()
        Insert("INSERT INTO Project (Name) VALUES (@n)", "Bridge Works")
        Assert.Contains("Bridge Works", Column(New Project, "Name"))
    End Sub

    <Fact>
    Public Sub AllVouchersListShowsEveryVoucherLine()
        Voucher(1, "J-101", #4/1/2026#)
        Assert.Contains("Ledger J-101", Column(New AllVouchers, "Ledger"))
    End Sub

    <Fact>
    Public Sub BankListShowsOnlyPaymentsAndReceipts()
        Voucher(10, "P-201", #4/2/2026#)
        Voucher(1, "J-202", #4/2/2026#)
        ' A type-10 voucher must appear in the bank list and a type-1 voucher must not.
        Dim numbers = Column(New BankTransactions, "Voucher No")
        Assert.Contains("P-201", numbers)
        Assert.DoesNotContain("J-202", numbers)
    End Sub

    <Fact>
    Public Sub ManufacturingOrderListShowsOnlyManufacturingOrders()
        Voucher(60, "M-301", #4/3/2026#)
        Voucher(1, "J-302", #4/3/2026#)
        ' Type 60 is taken by this list and type 1 is left out.
        Dim numbers = Column(New ManufacturingOrder, "Voucher No")
        Assert.Contains("M-301", numbers)
        Assert.DoesNotContain("J-302", numbers)
    End Sub

    <Fact>
    Public Sub SalesListShowsTheSalesVouchers()
        Voucher(53, "S-401", #4/4/2026#)
        Voucher(1, "J-402", #4/4/2026#)
        ' Type 53 is taken by this list and type 1 is left out.
        Dim numbers = Column(New SalesTransactions, "Voucher No")
        Assert.Contains("S-401", numbers)
        Assert.DoesNotContain("J-402", numbers)
    End Sub

    <Fact>
    Public Sub CommissionSalesListShowsTheSalesLines()
        Voucher(53, "S-501", #4/5/2026#)
        ' The commission lists also pick up type-53 vouchers.
        Assert.Contains("S-501", Column(New CommissionSalesTransaction, "Voucher No"))
    End Sub

    <Fact>
    Public Sub CommissionItemwiseListShowsTheSalesLines()
        Voucher(53, "S-601", #4/6/2026#)
        Assert.Contains("S-601", Column(New CommissionItemWise, "Voucher No"))
    End Sub
End Class
