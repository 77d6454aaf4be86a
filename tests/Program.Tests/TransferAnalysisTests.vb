' Builds a separate company with four ledgers, two stock items and five vouchers, then checks two
' analysis reports against those figures. Creation happens on the first constructor call only,
' through a shared Lazy; each constructor first hands the fixture to InventoryReportsTests, whose
' shared helpers and name-to-ID map both the setup and the tests use. Each test opens a report,
' reads its grid rows and grand total, then changes options through the customize dialog and reads
' again.
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports DRADEREL
Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' Transfer and ledger analysis opened as the reports gallery opens them, over a company of their own (TransferCo),
''' its vouchers saved through 007's voucher classes. Worked by hand:
''' purchase P-T1 (Mill Supplier, Cotton Purchases): Raw Cotton 200 @ 20 = 4000;
''' stock journal SJ-1: Raw Cotton 100 @ 20 = 2000 consumed, Yarn 80 @ 25 = 2000 produced;
''' manufacturing journal MJ-1: Raw Cotton 50 @ 20 = 1000 consumed, Yarn 40 @ 25 = 1000 produced;
''' sales S-T1 (Shop Customer, Yarn Sales): Yarn 60 @ 40 = 2400; sales S-T2 (Mill Supplier, Yarn Sales): Yarn 10 @ 40 = 400.
''' </summary>
<Collection("Company")>
Public Class TransferAnalysisTests
    ''' <summary>
    ''' Every test of the class shares the one seeded company; if CreateCompany throws, the Lazy
    ''' rethrows that same exception from Setup.Value in each later constructor.
    ''' </summary>
    Private Shared ReadOnly Setup As New Lazy(Of Boolean)(AddressOf CreateCompany)

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        ' Has to come before Setup.Value, since CreateCompany reads the fixture back from
        ' InventoryReportsTests.db.
        InventoryReportsTests.db = fixture
        Assert.True(Setup.Value)
    End Sub

    Private Shared Function CreateCompany() As Boolean
        Dim db As CompanyDatabaseFixture = InventoryReportsTests.db
        db.CreateCompanyDatabase("TransferCo")
        For Each l As String() In {({"Shop Customer", "200"}), ({"Mill Supplier", "160"}), ({"Yarn Sales", "230"}), ({"Cotton Purchases", "240"})}
            db.ExecuteWith("TransferCo", "INSERT INTO LEDGER (Name, ParentID) VALUES (@p0, @p1)", l(0), CInt(l(1)))
        Next
        db.ExecuteWith("TransferCo", "INSERT INTO tblStockItem (Name) VALUES (@p0), (@p1)", "Raw Cotton", "Yarn")
        ' Ledger and stock item IDs share one map keyed by name, so names must be unique across
        ' both tables; a repeated name would keep only the last ID read.
        For Each r As DataRow In db.Query("TransferCo", "SELECT ID, Name FROM LEDGER UNION ALL SELECT ID, Name FROM tblStockItem").Rows
            InventoryReportsTests.Ids(r("Name").ToString()) = CInt(r("ID"))
        Next
        WithCompany(Sub()
                        InventoryReportsTests.Save(New PurchaseVoucher, 6, "P-T1", New Date(2026, 12, 2), "Mill Supplier", "Cotton Purchases", True, "Raw Cotton", 200D, 20D)
                        Journal(New StockJournal, 23, "SJ-1", New Date(2026, 12, 5), 100D, 2000D, 80D, 2000D)
                        Journal(New ManufacturingJournal, 26, "MJ-1", New Date(2026, 12, 20), 50D, 1000D, 40D, 1000D)
                        InventoryReportsTests.Save(New SalesVoucher, 5, "S-T1", New Date(2026, 12, 10), "Shop Customer", "Yarn Sales", False, "Yarn", 60D, 40D)
                        InventoryReportsTests.Save(New SalesVoucher, 5, "S-T2", New Date(2026, 12, 15), "Mill Supplier", "Yarn Sales", False, "Yarn", 10D, 40D)
                    End Sub, "TransferCo")
        Return True
    End Function

    ''' <summary>Saves a journal of type typeId consuming Raw Cotton (source line) and producing Yarn (destination line).</summary>
    Private Shared Sub Journal(ByVal j As StockJournal, ByVal typeId As Integer, ByVal number As String, ByVal dated As Date, ByVal cottonQty As Decimal, ByVal cottonValue As Decimal, ByVal yarnQty As Decimal, ByVal yarnValue As Decimal)
        j.VoucherTypeID = typeId
        j.VoucherNumber = number
        j.VoucherDate = dated
        ' The consumed line is not deemed positive and the produced line is; rate is value over
        ' quantity, so for SJ-1 cotton is 2000 / 100 = 20 and yarn 2000 / 80 = 25, and a zero
        ' quantity would throw on the division.
        j.InventoryAllocations.Add(New InventoryAllocation With {.StockItemID = InventoryReportsTests.Ids("Raw Cotton"), .ActualQuantity = cottonQty, .Quantity = cottonQty, .Rate = cottonValue / cottonQty, .Amount = cottonValue, .IsDeemedPositive = False})
        j.InventoryAllocations.Add(New InventoryAllocation With {.StockItemID = InventoryReportsTests.Ids("Yarn"), .ActualQuantity = yarnQty, .Quantity = yarnQty, .Rate = yarnValue / yarnQty, .Amount = yarnValue, .IsDeemedPositive = True})
        j.Save()
    End Sub

    Private Shared Function Grid(ByVal report As Form, ByVal name As String) As GridExtensions.MyGridControl
        Return CType(Field(report, name), GridExtensions.MyGridControl)
    End Function

    ''' <summary>Sets the options dialog's period to December 2026, the vouchers' month (the report opens over all dates).</summary>
    Private Shared Sub December(ByVal dlg As Form)
        InventoryReportsTests.Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
    End Sub

    <Fact>
    Public Sub TransferAnalysisShowsAJournalTypesProductionAndConsumptionAndF12PicksThem()
        WithMain(Sub(main)
                     Dim report As Form = InventoryReportsTests.Open("TransferAnalysis")
                     Assert.Equal("Transfer Analysis: Stock Journal", report.Text)
                     ' The report opens on the stock journal type, so only SJ-1 counts: yarn
                     ' produced 80 @ 25 = 2000 and cotton consumed 100 @ 20 = 2000, while MJ-1,
                     ' saved under type 26, does not appear.
                     Assert.Equal({"Raw Cotton 0 0 0 100 20 2000", "Yarn 80 25 2000 0 0 0"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                     ' Blank cells are dropped from the grand total row, leaving quantity and
                     ' value for each side: 80 and 2000 produced, then 100 and 2000 consumed.
                     Assert.Equal("Grand Total 80 2000 100 2000", String.Join(" ", Enumerable.Range(1, 7).Select(Function(c) Grid(report, "grdGT")(0, c).Text).Where(Function(t) t <> "")))
                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                         December(dlg)
                                                         CType(Field(dlg, "chkShowConsumption"), CheckBox).Checked = False
                                                     End Sub)
                     ' With consumption off, the cotton row is gone and grid column 5 is hidden.
                     Assert.Equal({"Yarn 80 25 2000 0 0 0"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                     Assert.True(Grid(report, "grd").Cols.Hidden(5))
                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                         December(dlg)
                                                         CType(Field(dlg, "chkShowConsumption"), CheckBox).Checked = True
                                                         ' Choosing type 26, the type MJ-1 was saved with,
                                                         ' retitles the report and swaps in 50 @ 20 = 1000
                                                         ' consumed and 40 @ 25 = 1000 produced.
                                                         CType(Field(dlg, "cboJournal"), BELMEVEL.UI.Controls.AutoCompleteCombo).ItemDataLong = 26
                                                     End Sub)
                     Assert.Equal("Transfer Analysis: Manufacturing Journal", report.Text)
                     Assert.Equal({"Raw Cotton 0 0 0 50 20 1000", "Yarn 40 25 1000 0 0 0"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                 End Sub, "TransferCo")
    End Sub

    <Fact>
    Public Sub LedgerAnalysisShowsWhatALedgerBoughtAndSoldAndF12PicksAnother()
        WithMain(Sub(main)
                     Dim report As Form = InventoryReportsTests.Open("LedgerAnalysis")
                     Assert.Equal("Ledger Analysis: Cotton Purchases", report.Text)
                     ' Opening on Cotton Purchases shows only P-T1 on the purchase side: 200 @ 20
                     ' = 4000.
                     Assert.Equal({"Raw Cotton 200 20 4000 0 0 0"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                         December(dlg)
                                                         CType(Field(dlg, "cboLedger"), BELMEVEL.UI.Controls.AutoCompleteCombo).ItemDataLong = InventoryReportsTests.Ids("Mill Supplier")
                                                     End Sub)
                     Assert.Equal("Ledger Analysis: Mill Supplier", report.Text)
                     ' Mill Supplier was the party on purchase P-T1 and on sale S-T2, 10 @ 40 =
                     ' 400; S-T1 went to Shop Customer and is left out, so totals are 200 and 4000
                     ' purchased, 10 and 400 sold.
                     Assert.Equal({"Raw Cotton 200 20 4000 0 0 0", "Yarn 0 0 0 10 40 400"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                     Assert.Equal("Grand Total 200 4000 10 400", String.Join(" ", Enumerable.Range(1, 7).Select(Function(c) Grid(report, "grdGT")(0, c).Text).Where(Function(t) t <> "")))
                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                         December(dlg)
                                                         CType(Field(dlg, "chkShowPurchases"), CheckBox).Checked = False
                                                     End Sub)
                     ' Turning purchases off leaves only the S-T2 sales row.
                     Assert.Equal({"Yarn 0 0 0 10 40 400"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                 End Sub, "TransferCo")
    End Sub
End Class
