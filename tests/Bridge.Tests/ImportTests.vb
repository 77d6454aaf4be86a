' Checks that the XML import writes masters and vouchers into the company database. xUnit builds
' one CompanyDatabase per test class through IClassFixture, so both tests share it and each query
' filters on names or narration its own test wrote. Each test writes a uniquely named temp XML
' file, runs an import, deletes the file in a Finally even if the import throws, then reads the
' result back with SQL.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Bridge
Imports Xunit

Public Class ImportTests
    Implements IClassFixture(Of CompanyDatabase)

    Private ReadOnly mDb As CompanyDatabase

    Public Sub New(ByVal db As CompanyDatabase)
        mDb = db
    End Sub

    <Fact>
    Public Sub MasterXmlPutsTheLedgersUnderTheirGroup()
        ' The ledger Ravi Traders comes before the message that creates its parent group, so the
        ' import must place a ledger under a group defined later in the file; &amp; must reach the
        ' database as a plain &.
        Dim xmlFile As String = Path.Combine(Path.GetTempPath(), "bridge-masters-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(xmlFile,
            "<ENVELOPE><BODY><IMPORTDATA><REQUESTDATA>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><LEDGER NAME=""Ravi Traders""><PARENT>Pune Debtors</PARENT></LEDGER></TALLYMESSAGE>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><GROUP NAME=""Pune Debtors""><PARENT>Sundry Debtors</PARENT></GROUP></TALLYMESSAGE>" &
            "<TALLYMESSAGE xmlns:UDF=""TallyUDF""><LEDGER NAME=""Mehta &amp; Sons""><PARENT>Pune Debtors</PARENT></LEDGER></TALLYMESSAGE>" &
            "</REQUESTDATA></IMPORTDATA></BODY></ENVELOPE>")
        Try
            ' Only the constructor is called, so the import has to be finished when it returns.
            Dim bridge As New ImportBridge(Path.Combine(Path.GetTempPath(), CompanyDatabase.Name & ".mdb"), xmlFile, "")
        Finally
            File.Delete(xmlFile)
        End Try

        ' The two joins walk from ledger to group to that group's parent, so a row matches only if
        ' both levels were stored; ORDER BY puts Mehta before Ravi to match the expected array.
        Dim ledgers As DataTable = mDb.Query("SELECT l.Name FROM LEDGER l JOIN [Group] g ON g.GroupID = l.ParentID JOIN [Group] p ON p.GroupID = g.ParentID " &
                                             "WHERE g.Name = 'Pune Debtors' AND p.Name = 'Sundry Debtors' ORDER BY l.Name")
        Assert.Equal({"Mehta & Sons", "Ravi Traders"}, ledgers.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))).ToArray())
    End Sub

    <Fact>
    Public Sub WizardImportsTheDayBookVouchersWithTheirLedgerLines()
        Dim xmlFile As String = Path.Combine(Path.GetTempPath(), "bridge-daybook-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(xmlFile,
            "<ENVELOPE><BODY><IMPORTDATA><REQUESTDATA><TALLYMESSAGE xmlns:UDF=""TallyUDF"">" &
            "<VOUCHER VCHTYPE=""Payment""><DATE>20261201</DATE><VOUCHERTYPENAME>Payment</VOUCHERTYPENAME><VOUCHERNUMBER>7</VOUCHERNUMBER><NARRATION>December rent</NARRATION>" &
            "<ALLLEDGERENTRIES.LIST><LEDGERNAME>Office Rent</LEDGERNAME><ISDEEMEDPOSITIVE>Yes</ISDEEMEDPOSITIVE><AMOUNT>-1500.00</AMOUNT></ALLLEDGERENTRIES.LIST>" &
            "<ALLLEDGERENTRIES.LIST><LEDGERNAME>Petty Cash</LEDGERNAME><ISDEEMEDPOSITIVE>No</ISDEEMEDPOSITIVE><AMOUNT>1500.00</AMOUNT></ALLLEDGERENTRIES.LIST>" &
            "</VOUCHER></TALLYMESSAGE></REQUESTDATA></IMPORTDATA></BODY></ENVELOPE>")
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Try
            Using wizard As New frmWizard
                wizard.Show()
                CType(GetType(frmWizard).GetProperty("txtDBPath", Flags).GetValue(wizard), Control).Text = CompanyDatabase.Name & ".mdb"
                CType(GetType(frmWizard).GetProperty("txtDataFileName", Flags).GetValue(wizard), Control).Text = xmlFile
                ' Called with no arguments, so the test relies on it taking the database and file
                ' from the two text boxes set just above.
                GetType(frmWizard).GetMethod("ImportXMLfile", Flags).Invoke(wizard, Nothing)
            End Using
        Finally
            File.Delete(xmlFile)
        End Try

        ' ORDER BY a.ID is expected to return the lines in XML order, so row 0 is Office Rent.
        Dim lines As DataTable = mDb.Query("SELECT v.EntityType, v.VoucherNumber, v.VoucherDate, v.Narration, l.Name, a.Amount, a.DeemedPositive " &
                                           "FROM Vouchers v JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID JOIN LEDGER l ON l.ID = a.LedgerID " &
                                           "WHERE v.Narration = 'December rent' ORDER BY a.ID")
        Assert.Equal(2, lines.Rows.Count)
        Assert.Equal("Payment", CStr(lines.Rows(0)("EntityType")))
        Assert.Equal("7", CStr(lines.Rows(0)("VoucherNumber")))
        Assert.Equal(#12/1/2026#, CDate(lines.Rows(0)("VoucherDate")))
        Assert.Equal({"Office Rent", "Petty Cash"}, {CStr(lines.Rows(0)("Name")), CStr(lines.Rows(1)("Name"))})
        ' Both amounts are expected as 1500 although the XML has -1500.00 and 1500.00, so the side
        ' is kept only in DeemedPositive (Yes to True, No to False).
        Assert.Equal({1500D, 1500D}, {CDec(lines.Rows(0)("Amount")), CDec(lines.Rows(1)("Amount"))})
        Assert.Equal({True, False}, {CBool(lines.Rows(0)("DeemedPositive")), CBool(lines.Rows(1)("DeemedPositive"))})
    End Sub

End Class
