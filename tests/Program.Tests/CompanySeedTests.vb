' Checks what a newly created company, SeedCo, holds. A ledger and a voucher type are saved
' through their master screens, and every seeded voucher type's kind is matched against the
' abbreviation query. The constructor makes SeedCo once per run, and OnNewCompanysMaster opens
' master screens on it. The ledger test makes SeedCo the current company only around the nature
' lookup, then returns to HomeCo.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>What a new company (010 Database/Company.sql) holds from its start: account groups and voucher types with their kinds.</summary>
<Collection("Company")>
Public Class CompanySeedTests
    Private ReadOnly db As CompanyDatabaseFixture
    ''' <summary>
    ''' xUnit builds a new instance for every test, so this shared flag keeps SeedCo from being
    ''' created more than once.
    ''' </summary>
    Private Shared created As Boolean

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
        If Not created Then db.CreateCompanyDatabase("SeedCo") : created = True
    End Sub

    ''' <summary>Opens the new company SeedCo, then the master of the window ID and hands its screen to use.</summary>
    Private Shared Sub OnNewCompanysMaster(ByVal sWID As String, ByVal use As Action(Of Form))
        OnMaster(sWID, use, "SeedCo")
    End Sub

    <Fact>
    Public Sub ANewCompanysLedgerIsSavedUnderSundryDebtorsAndTakesItsNature()
        OnNewCompanysMaster(WID.Masters.Accounts.Ledger,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Nair Textiles"
                Dim under As ComboBox = CType(Field(f, "cmbGroups"), ComboBox)
                under.SelectedIndex = under.FindStringExact("Sundry Debtors")
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        Dim row As DataRow = db.Query("SeedCo", "SELECT l.ID, g.Name FROM LEDGER l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE l.Name = 'Nair Textiles'").Rows(0)
        Assert.Equal("Sundry Debtors", row(1))
        ' The nature is looked up with SeedCo current, and HomeCo, the collection's company, is
        ' restored even on failure.
        gCompany.Database = "SeedCo"
        Try
            Assert.Equal(Transactions.TransactionGlobal.TransactionType.Assets, Transactions.TransactionGlobal.GetLedgerNature(CInt(row(0))))
        Finally
            gCompany.Database = "HomeCo"
        End Try
    End Sub

    <Fact>
    Public Sub VoucherTypeScreensTypeListSavesTheKindChosen()
        OnNewCompanysMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Counter Receipt"
                Dim kinds As ComboBox = CType(Field(f, "cmbType"), ComboBox)
                Assert.Equal(26, kinds.Items.Count)
                kinds.SelectedIndex = kinds.FindStringExact("Receipt")
                Press(f, Keys.Control Or Keys.A)
            End Sub)
        ' TypeOfVoucher holds the kind's key into tblPrimaryVoucherType, as the join in the next
        ' test reads it.
        Assert.Equal(15, CInt(db.Query("SeedCo", "SELECT TypeOfVoucher FROM VoucherType WHERE Name = 'Counter Receipt'").Rows(0)(0)))
    End Sub

    ''' <summary>Each voucher type's kind names the abbreviation (004 VoucherType.Abbr) that 007's query (DRADERELQueries.VoucherTypeAbbr) reads for its vouchers.</summary>
    <Fact>
    Public Sub EachVoucherTypesKindGivesTheAbbreviationItsVouchersAreReadWith()
        Dim types As DataTable = db.Query("SeedCo", "SELECT t.VoucherType_Id, p.Primary_VoucherType FROM VoucherType t INNER JOIN tblPrimaryVoucherType p ON p.PkPrimaryID = t.TypeOfVoucher WHERE t.VoucherType_Id <= 26")
        Assert.Equal(26, types.Rows.Count)
        Dim abbrOfVoucher As MethodInfo = Type.GetType("DRADEREL.DRADERELQueries, DRADEREL", True).GetMethod("VoucherTypeAbbr")
        For Each r As DataRow In types.Rows
            ' A voucher K-<id> is written for each type so the query has a voucher of that type to
            ' read.
            db.Execute("SeedCo", String.Format("INSERT INTO Vouchers (VoucherTypesID, VoucherNumber) VALUES ({0}, 'K-{0}')", r(0)))
            Dim vid As Integer = CInt(db.Query("SeedCo", String.Format("SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'K-{0}'", r(0))).Rows(0)(0))
            ' The kind's name, with spaces turned to underscores and case ignored, names a public
            ' shared field of VoucherType.Abbr; e.g. "Debit Note" would look up Debit_Note. A kind
            ' with no such field leaves abbr Nothing and fails the test on the next line.
            Dim abbr As FieldInfo = GetType(BELMEVEL.VoucherType.Abbr).GetField(CStr(r(1)).Replace(" ", "_"), BindingFlags.Public Or BindingFlags.Static Or BindingFlags.IgnoreCase)
            ' VoucherTypeAbbr returns SQL text for the voucher ID; run on SeedCo, its first cell
            ' must equal the field's value.
            Assert.Equal(CStr(abbr.GetValue(Nothing)), CStr(db.Query("SeedCo", CStr(abbrOfVoucher.Invoke(Nothing, New Object() {vid}))).Rows(0)(0)))
        Next
    End Sub
End Class
