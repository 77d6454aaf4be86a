Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>Reports of the reports gallery that open on the company and show its data.</summary>
<Collection("Company")>
Public Class ReportSweepTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens report name from the gallery (its saved options) in a fresh main window and hands it to check.</summary>
    Private Shared Sub WithReport(ByVal name As String, ByVal check As Action(Of Form))
        WithMain(Sub(main)
                     check(CType(New ReportsFactory().ShowReport(name, Nothing), Form))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheListOfAccountsListsTheCompanysLedgers()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Zeta Traders')")
        WithReport("LOA", Sub(f)
                              Dim grd As GridExtensions.MyGridControl = CType(CType(f, frmLOA).GetGrids()(0), GridExtensions.MyGridControl)
                              Assert.Equal("List of Accounts", f.Text)
                              Assert.Contains("Zeta Traders", Enumerable.Range(1, grd.RowCount - 1).Select(Function(r) grd.Alpha(r, 1)))
                          End Sub)
    End Sub
End Class
