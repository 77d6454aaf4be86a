' Opens the day book report over a date range and checks that it lists a seeded voucher with equal
' debit and credit totals. The test inserts allocation rows first. It then opens a main window and
' shows the report through the reports factory, and the report becomes that window's MDI child.
' Finally it reads each grid row back as one line of text and compares the lines with the expected
' list.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>The reports (001) over the company's vouchers.</summary>
<Collection("Company")>
Public Class ReportTests
    ''' <summary>
    ''' Shared fixture of the "Company" test collection; each test seeds its rows through Execute on
    ''' the named database.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheDayBookListsTheVouchersOfThePeriodWithTheirDebitsAndCredits()
        ' Two allocations of 1250 against voucher S-101, one deemed positive and one not, give it
        ' equal debit and credit totals of 1250 each.
        db.Execute("HomeCo",
            "INSERT INTO LEDGER (Name) VALUES ('Sales Account')",
            "INSERT INTO AccountingAllocations (VouchersID, LedgerID, Amount, DeemedPositive) SELECT VouchersID, 1, 1250, 1 FROM Vouchers WHERE VoucherNumber = 'S-101'",
            "INSERT INTO AccountingAllocations (VouchersID, LedgerID, Amount, DeemedPositive) SELECT VouchersID, 1, 1250, 0 FROM Vouchers WHERE VoucherNumber = 'S-101'")
        WithMain(Sub(main)
                     ' The period in the options bounds which vouchers the report shows; S-101
                     ' must fall inside it.
                     Dim options As New ParamDayBook With {.FromDate = New Date(2026, 12, 1), .ToDate = New Date(2026, 12, 11)}
                     Dim report As frmDayBook = CType(New ReportsFactory().ShowReport("DayBook", options), frmDayBook)
                     ' The factory must attach the report to the main window opened by WithMain.
                     Assert.Same(main, report.MdiParent)
                     ' Grid row 0 is skipped, so data rows start at 1. Columns 9, 3, 10 and 11 are
                     ' joined as number, name and debit/credit, which turns the seeded voucher
                     ' into one string such as "S-101 … 1250/1250".
                     Dim rows As String() = Enumerable.Range(1, report.grd.RowCount - 1).Select(Function(r) report.grd.Alpha(r, 9) & " " & report.grd.Alpha(r, 3) & " " & report.grd.Float(r, 10) & "/" & report.grd.Float(r, 11)).ToArray()
                     Assert.Equal(New String() {"S-101 Ravi Stores 1250/1250"}, rows)
                 End Sub)
    End Sub
End Class
