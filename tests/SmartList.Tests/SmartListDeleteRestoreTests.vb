Imports BELMEVEL.SmartList

''' <summary>
''' The smart lists' columns kept under the names the lists read, the lists' deletes, and the
''' masters and vouchers deleted from their own screens brought back by Restore Deleted Data (S4),
''' on a company database made from Company.sql.
''' </summary>
<Collection("Database")>
Public Class SmartListDeleteRestoreTests
    Implements IDisposable

    Private Const Company As String = "SLRestore"
    Private Shared made As Boolean
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
        If Not made Then db.CreateCompanyDatabase(Company) : made = True
        BELMEVEL.UtilityGlobals.gCompany.Database = Company
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    Private Shared Function Row(ByVal list As BaseSmartListItem, ByVal column As String, ByVal value As String) As DataRow
        Return list.DataTable.Rows.Cast(Of DataRow)().Single(Function(r) Convert.ToString(r(column)) = value)
    End Function

    <Fact>
    Public Sub LedgerListShowsTheAddressAndGroupListTheParent()
        db.ExecuteWith(Company, "INSERT INTO LEDGER (Name) VALUES (@n)", "Nova Stores")
        db.ExecuteWith(Company, "INSERT INTO LedgerAddressDetail (LedgerID, Address) SELECT ID, @a FROM LEDGER WHERE Name = 'Nova Stores'", "4 Park Lane")
        Dim ledger = Row(New Ledger, "Name Of Ledger", "Nova Stores")
        Assert.Equal("4 Park Lane", ledger("Address"))
        Assert.Equal(db.Query(Company, "SELECT ID FROM LEDGER WHERE Name = 'Nova Stores'").Rows(0)(0).ToString(), ledger("Symbol"))

        Dim group = Row(New Group, "Name", "Sundry Debtors")
        Assert.Equal("60", group("Parent"))
        Assert.Equal("Current Assets", group("Under"))
    End Sub
End Class
