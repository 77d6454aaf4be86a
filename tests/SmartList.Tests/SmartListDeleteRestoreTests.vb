' Runs against a company database created once per test class and seeded by each test with
' uniquely named rows, since the shared flag keeps the database and its rows across test
' instances. The constructor points the global company database setting at it and Dispose points
' it back at the fixture's database, so other classes in the collection read their own. Row finds
' the one list row whose column text matches a value. The tests cover two things. First, they
' delete through a master list, then click Restore All on the restore window and check the row's
' key. Second, they delete a voucher through the voucher list, with a session instance set for the
' call and cleared in a Finally block.
Imports BELMEVEL.SmartList

''' <summary>
''' The smart lists' columns kept under the names the lists read, the lists' deletes, and the
''' masters and vouchers deleted from their own screens brought back by Restore Deleted Data,
''' on a company database made from Company.sql.
''' </summary>
<Collection("Database")>
Public Class SmartListDeleteRestoreTests
    Implements IDisposable

    Private Const Company As String = "SLRestore"
    ''' <summary>
    ''' Shared, so it outlives the per-test instances and the database is created only on the first
    ''' one.
    ''' </summary>
    Private Shared made As Boolean
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
        ' The database is created before the global setting is switched to it.
        If Not made Then db.CreateCompanyDatabase(Company) : made = True
        BELMEVEL.UtilityGlobals.gCompany.Database = Company
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    Private Shared Function Row(ByVal list As BaseSmartListItem, ByVal column As String, ByVal value As String) As DataRow
        ' Single throws when no row or more than one row matches, so names inserted by tests must
        ' be unique in this database; Convert.ToString turns a DBNull cell into an empty string.
        Return list.DataTable.Rows.Cast(Of DataRow)().Single(Function(r) Convert.ToString(r(column)) = value)
    End Function

    <Fact>
    Public Sub LedgerListShowsTheAddressAndGroupListTheParent()
        db.ExecuteWith(Company, "INSERT INTO LEDGER (Name) VALUES (@n)", "Nova Stores")
        db.ExecuteWith(Company, "INSERT INTO LedgerAddressDetail (LedgerID, Address) SELECT ID, @a FROM LEDGER WHERE Name = 'Nova Stores'", "4 Park Lane")
        Dim ledger = Row(New Ledger, "Name Of Ledger", "Nova Stores")
        Assert.Equal("4 Park Lane", ledger("Address"))
        ' The ledger list's Symbol column carries the ledger's ID as text, so the key read back
        ' here is compared as a string.
        Assert.Equal(db.Query(Company, "SELECT ID FROM LEDGER WHERE Name = 'Nova Stores'").Rows(0)(0).ToString(), ledger("Symbol"))

        Dim group = Row(New Group, "Name", "Sundry Debtors")
        ' The group seeded by Company.sql shows its parent's key as text under Parent and the
        ' parent's name under Under.
        Assert.Equal("60", group("Parent"))
        Assert.Equal("Current Assets", group("Under"))
    End Sub

    ''' <summary>
    ''' A row deleted through each master list leaves its table and Restore Deleted Data (Restore
    ''' All on the masters) puts it back under its own key.
    ''' </summary>
    <Theory>
    <InlineData("CostCategory", "CostCategory", "CostCategoryID", "Name")>
    <InlineData("CostCentreClass", "CostCentreClass", "CostCentreClassID", "Symbol")>
    <InlineData("Currency", "tblCurrency", "Currency_ID", "Symbol")>
    <InlineData("Godown", "tblGodown", "ID", "Name")>
    <InlineData("Group", "[Group]", "GroupID", "Name")>
    <InlineData("Manufacturer", "tblManufacturer", "ID", "Name")>
    <InlineData("Project", "Project", "ID", "Name")>
    Public Sub ARowDeletedFromAMasterListComesBack(ByVal list As String, ByVal table As String, ByVal key As String, ByVal nameColumn As String)
        ' The name carries the list's type name, so each theory case inserts its own row, and Row
        ' and the kept query each match only it.
        Dim name As String = "Deleted " & list
        ' tblCurrency keeps its name in Currency_Name while the other tables use Name; the list
        ' column in nameColumn may differ again, for example Symbol for currencies.
        Dim nameField As String = If(table = "tblCurrency", "Currency_Name", "Name")
        db.ExecuteWith(Company, "INSERT INTO " & table & " (" & nameField & ") VALUES (@n)", name)
        ' Re-queried on each call, so the row count it returns reflects the table after the delete
        ' and after the restore.
        Dim kept As Func(Of DataTable) = Function() db.Query(Company, "SELECT " & key & " FROM " & table & " WHERE " & nameField & " = '" & name & "'")
        ' The key is read before the delete so the restored row can be checked against it.
        Dim id As Object = kept().Rows(0)(0)
        ' The type is looked up by name in the assembly that defines BaseSmartListItem; an unknown
        ' name gives Nothing, and CreateInstance then throws.
        Dim make As Func(Of BaseSmartListItem) = Function() CType(Activator.CreateInstance(GetType(BaseSmartListItem).Assembly.GetType("BELMEVEL.SmartList." & list)), BaseSmartListItem)

        Dim before As BaseSmartListItem = make()
        before.DeleteSelectedItem(Row(before, nameColumn, name))
        Assert.Equal(0, kept().Rows.Count)
        ' A fresh list instance is built, so the check reads a reload of the table rather than the
        ' list that did the delete.
        Assert.DoesNotContain(name, make().DataTable.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(nameColumn))))

        Using r As New frmRestoreData
            r.Show()
            System.Windows.Forms.Application.DoEvents()
            ' The restore window must be shown and its messages pumped before the button is
            ' clicked; the button is read through reflection because it may not be public.
            CType(r.GetType().GetProperty("barRestoreAll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(r), DevExpress.XtraBars.BarButtonItem).PerformClick()
        End Using
        ' Single also proves exactly one row came back, and the key must equal the one captured
        ' before the delete, not a newly issued one.
        Assert.Equal(id, kept().Rows.Cast(Of DataRow)().Single()(0))
    End Sub

    <Fact>
    Public Sub AVoucherLineDeletedFromTheVoucherListDeletesAndKeepsItsVoucher()
        db.ExecuteWith(Company, "INSERT INTO LEDGER (Name) VALUES (@n)", "Line Ledger")
        db.ExecuteWith(Company, "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate, Amount) VALUES (1, @n, '2026-04-01', 100)", "J-777")
        ' MAX picks the voucher and ledger just inserted, which assumes keys grow with each
        ' insert.
        db.ExecuteWith(Company, "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount) SELECT MAX(VouchersID), 1, (SELECT MAX(ID) FROM LEDGER), 100 FROM Vouchers")
        ' The voucher entities reach the database through the session's open company.
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany(Company, True)
        BELMEVEL.Singleton.BELMEVELInstance = New BELMEVEL.TPlusPlusInstance(companies)
        ' Try/Finally clears the session instance and disposes the opened company even if the
        ' delete throws, so later tests start without an open session.
        Try
            Dim list As New AllVouchers
            list.DeleteSelectedItem(Row(list, "Voucher No", "J-777"))
        Finally
            BELMEVEL.Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
        Assert.Equal(0, db.Query(Company, "SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'J-777'").Rows.Count)
        Assert.Equal(0, db.Query(Company, "SELECT a.VouchersID FROM AccountingAllocations a JOIN LEDGER l ON l.ID = a.LedgerID WHERE l.Name = 'Line Ledger'").Rows.Count)
        ' The deleted voucher leaves one copy in TCHBU marked Export = 1, while the voucher and
        ' its ledger's allocation rows are both gone.
        Assert.Equal(1, db.Query(Company, "SELECT ID FROM TCHBU WHERE VoucherNumber = 'J-777' AND Export = 1").Rows.Count)
    End Sub
End Class
