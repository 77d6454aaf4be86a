' Drives more of the program's inventory and statutory report windows against the shared StockCo
' company. Each test opens a report, reads its grids' cell texts into strings and compares them
' with hand-worked figures. Most tests then press F12 through InventoryReportsTests.Customize,
' change the options dialog and check the grid again, so the report's refresh after OK is
' exercised too. Modal windows are answered by WinForms timers that tick inside the modal message
' loop, because the call that shows them does not return until they close. Some tests write to
' StockCo first, so one check reads its expected group back from the database.
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' More of the inventory and statutory reports, over InventoryReportsTests' company (StockCo, its figures worked by hand there):
''' Widget A closes at 23 (20 + 10 - 4 - 3) at 1300 / 30, Gadget B at 15 (10 + 5 - 2 + 2) at 1600 / 17.
''' </summary>
<Collection("Company")>
Public Class InventoryReportsMoreTests
    ''' <summary>
    ''' Building an InventoryReportsTests runs its constructor, which stores the fixture in the
    ''' shared db field and creates StockCo once through its Lazy setup. The instance itself is not
    ''' kept; only that side effect matters.
    ''' </summary>
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        Dim company As New InventoryReportsTests(fixture)
    End Sub

    Private Shared Function Grid(ByVal report As Form, ByVal name As String) As GridControl
        Return CType(Field(report, name), GridControl)
    End Function

    ''' <summary>Opens the report's options dialog from its grid's right-click menu (Customize...) and answers it with answer, then OK.</summary>
    Private Shared Sub CustomizeFromMenu(ByVal report As Form, ByVal answer As Action(Of Form))
        ' The report's first grid carries the context menu whose Customize... entry opens the
        ' options dialog.
        Dim menu As ContextMenu = CType(report, BaseReports).GetGrids()(0).ContextMenu
        ' Answer clicks the menu item, which blocks while the dialog is modal. Its timer hands the
        ' dialog to the lambda below, which fills it through answer and presses OK to end the
        ' modal loop.
        InventoryReportsTests.Answer(Of BaseDlgReportCustomize)(Sub() menu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = "&Customize...").PerformClick(),
                                                           Sub(dlg)
                                                               answer(dlg)
                                                               CType(Field(dlg, "btnOK"), Button).PerformClick()
                                                           End Sub)
    End Sub

    <Fact>
    Public Sub StockQueryShowsTheItemsClosingStockAndItsOptionsPickAnother()
        ' Gadget B under Finished Product, as the stock item screen stores it.
        InventoryReportsTests.db.Execute("StockCo", "UPDATE tblStockItem SET Parentgroupid = (SELECT StockGroupID FROM StockGroup WHERE Name = 'Finished Product') WHERE Name = 'Gadget B' AND Parentgroupid IS NULL")
        InventoryReportsTests.WithMain(Sub(main)
                                     ' With no options chosen, the query opens on Gadget B, as its
                                     ' caption shows.
                                     Dim report As Form = InventoryReportsTests.Open("StockQueryReport")
                                     Assert.Equal("Stock Query: Gadget B", report.Text)
                                     Assert.Equal("Group " & CStr(InventoryReportsTests.db.Query("StockCo", "SELECT g.Name FROM tblStockItem s INNER JOIN StockGroup g ON g.StockGroupID = s.Parentgroupid WHERE s.Name = 'Gadget B'").Rows(0)(0)), InventoryReportsTests.Rows(Grid(report, "Grd"), 1, 2)(2))
                                     ' Gadget B closes at 10 + 5 - 2 + 2 = 15. Its average cost is
                                     ' 1600 / 17 = 94.1176, shown as 94.12, and 15 × 94.1176 =
                                     ' 1,411.76. The last purchase is the 6-Jan receipt note of 2
                                     ' @ 100.
                                     Assert.Equal({"Closing Balance 15.00", "Rate (Average Cost) 94.12", "Closing Value 1,411.76", "Last Purchased 6-Jan-2027  Supplier Beta  2.00 @ 100.00", "Last Sold 10-Dec-2026  Customer Alpha  2.00 @ 200.00"},
                                                  InventoryReportsTests.Rows(Grid(report, "Grd"), 1, 2).Skip(3).Take(5))
                                     ' Godown breakdown: the opening 10, plus the movements that
                                     ' Save's batch lines book to Main Location (+5 - 2 + 2 = 5),
                                     ' totalling 15.
                                     Assert.Equal({"Opening Balance 10.00", "Main Location 5.00", "Total 15.00"}, InventoryReportsTests.Rows(Grid(report, "Grdgdwnbtdet"), 1, 2))
                                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                                         ' Setting the combo's Text, rather than a value,
                                                                         ' picks the item by name.
                                                                         CType(Field(dlg, "cboStockItem"), ComboBox).Text = "Widget A"
                                                                         CType(Field(dlg, "chkShowItemOfSameGroup"), CheckBox).Checked = True
                                                                     End Sub)
                                     Assert.Equal("Stock Query: Widget A", report.Text)
                                     ' Widget A: 20 + 10 - 4 - 3 = 23 at 1300 / 30 = 43.33, worth
                                     ' 23 × 43.333 = 996.67.
                                     Assert.Equal({"Closing Balance 23.00", "Rate (Average Cost) 43.33", "Closing Value 996.67"}, InventoryReportsTests.Rows(Grid(report, "Grd"), 1, 2).Skip(3).Take(3))
                                     ' Columns 1 to 4 of the same-group grid show Gadget B with
                                     ' its closing 15 and rate 94.12 while Widget A is the queried
                                     ' item.
                                     Assert.Equal({"Gadget B 15.00 94.12 200.00"}, InventoryReportsTests.Rows(Grid(report, "GrdItemOfSameGroup"), 1, 2, 3, 4))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub ItemMovementListsSuppliersAndBuyersAndF12SetsThePeriod()
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As Form = InventoryReportsTests.Open("ItemMovementAnalysis")
                                     Assert.Equal("Item Movement Analysis: Gadget B", report.Text)
                                     ' Inward is Gadget B's purchase of 5 plus the receipt note of
                                     ' 2, so 7 @ 100 = 700. Outward is the sale of 2 @ 200 = 400.
                                     Assert.Equal({"Movement Inward Suppliers 7.00 100 700.00", "Supplier Beta 7.00 100 100 700.00", "Movement Outward Buyers 2.00 200 400.00", "Customer Alpha 2.00 200 200 400.00"},
                                                  InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6))
                                     ' December alone drops the January receipt note, so inward
                                     ' falls to 5 and 500 while outward stays the same.
                                     InventoryReportsTests.Customize(main, Sub(dlg) InventoryReportsTests.Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                                     Assert.Equal({"Movement Inward Suppliers 5.00 100 500.00", "Supplier Beta 5.00 100 100 500.00", "Movement Outward Buyers 2.00 200 400.00", "Customer Alpha 2.00 200 200 400.00"},
                                                  InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub OrderSummaryListsWhatOrdersStillBringInAndTakeOut()
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As Form = InventoryReportsTests.Open("OrderSummary")
                                     ' Only the two orders appear: the purchase order of 6 Gadget
                                     ' B @ 100 = 600 and the sales order of 10 Widget A @ 80 =
                                     ' 800.
                                     Assert.Equal({"Gadget B 6.00 100.00 600.00", "Widget A 10.00 80.00 800.00"}, InventoryReportsTests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                                     ' The grand-total grid is read on its row 0, columns 1 to 7,
                                     ' with empty cells dropped. The purchase side's 6 and 600
                                     ' come before the sales side's 10 and 800.
                                     Assert.Equal("Grand Total 6.00 600.00 10.00 800.00", String.Join(" ", Enumerable.Range(1, 7).Select(Function(c) Grid(report, "grdGT")(0, c).Text).Where(Function(t) t <> "")))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub OrderDetailsListsOrdersStillPendingAndF12PicksTheParts()
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As Form = InventoryReportsTests.Open("OrderDetails")
                                     ' Eight columns, matching the eight values of each order row
                                     ' in order: item, date, number, party, two quantities, rate
                                     ' and value.
                                     Dim cols As Integer() = {2, 6, 7, 8, 12, 13, 14, 15}
                                     Assert.Equal({"Outstanding Sales Orders", "Widget A 8-Dec-2026 SO-1 Customer Alpha 10.00 10.00 80.00 800.00", "Total 10.00 10.00 800.00",
                                                   "Outstanding Purchase Orders", "Gadget B 3-Dec-2026 PO-1 Supplier Beta 6.00 6.00 100.00 600.00", "Total 6.00 6.00 600.00"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                                         ' Unticking the purchase-order option removes that
                                                                         ' whole section, its heading and total included.
                                                                         CType(Field(dlg, "dtpTo"), DateTimePicker).Value = New Date(2026, 12, 31)
                                                                         CType(Field(dlg, "chkOutStandingPurOrders"), CheckBox).Checked = False
                                                                     End Sub)
                                     Assert.Equal({"Outstanding Sales Orders", "Widget A 8-Dec-2026 SO-1 Customer Alpha 10.00 10.00 80.00 800.00", "Total 10.00 10.00 800.00"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub GroupAnalysisSumsTheItemsOfEachStockGroupAndF12NarrowsIt()
        ' The stock group as the Excel stock item import writes it (013 ImportStockItem).
        InventoryReportsTests.db.Execute("StockCo", "UPDATE tblStockItem SET StockGroupName = 'Hardware' WHERE Name = 'Widget A'")
        ' And as the stock item screen stores it (013 StockItem.ParentGroupID).
        InventoryReportsTests.db.Execute("StockCo", "INSERT INTO StockGroup (Name, ParentID) VALUES ('Tools', 1)")
        InventoryReportsTests.db.Execute("StockCo", "UPDATE tblStockItem SET Parentgroupid = (SELECT StockGroupID FROM StockGroup WHERE Name = 'Tools') WHERE Name = 'Gadget B'")
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As Form = InventoryReportsTests.Open("CategoryAnalysis")
                                     ' Range(4, 7) yields columns 4 to 10.
                                     Dim cols As Integer() = Enumerable.Range(4, 7).ToArray()
                                     ' Hardware is Widget A: in 10 @ 50 = 500, out 4 + 3 = 7 @ 80
                                     ' = 560. Tools is Gadget B: in 5 + 2 = 7 @ 100 = 700, out 2 @
                                     ' 200 = 400. Trim drops blanks around each joined row.
                                     Assert.Equal({"Hardware 10.00 50.00 500.00 7.00 80.00 560.00", "Widget A 10.00 50.00 500.00 7.00 80.00 560.00", "Tools 7.00 100.00 700.00 2.00 200.00 400.00", "Gadget B 7.00 100.00 700.00 2.00 200.00 400.00"},
                                                  InventoryReportsTests.Rows(Grid(report, "grd"), cols).Select(Function(r) r.Trim()))
                                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                                         InventoryReportsTests.Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
                                                                         CType(Field(dlg, "chkShowDetailed"), CheckBox).Checked = False
                                                                     End Sub)
                                     ' December only: Widget A's outward loses January's 3 (4 @ 80
                                     ' = 320) and Gadget B's inward loses the 2 (5 @ 100 = 500).
                                     ' With detail off, only the group rows remain.
                                     Assert.Equal({"Hardware 10.00 50.00 500.00 4.00 80.00 320.00", "Tools 5.00 100.00 500.00 2.00 200.00 400.00"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                     ' The grand total sums the groups: 10 + 5 = 15, 500 + 500 =
                                     ' 1,000, 4 + 2 = 6 and 320 + 400 = 720.
                                     Assert.Equal("Grand Total 15.00 1,000.00 6.00 720.00", String.Join(" ", cols.Select(Function(c) Grid(report, "grdGT")(0, c).Text).Where(Function(t) t <> "")))
                                 End Sub)
    End Sub

    ''' <summary>The report windows not named frm* are in the gallery and open (the printed ones in their preview, closed here) without an exception.</summary>
    <Fact>
    Public Sub TheGalleryListsAndOpensTheReportWindowsOfAnyName()
        Dim names As New List(Of String)
        ' The gallery's list view is read from a fresh ReportForm that is never shown; each item's
        ' text is a report name.
        For Each item As ListViewItem In CType(Field(New BELMEVEL.UI.ReportForm(), "lvReports"), ListView).Items
            names.Add(item.Text)
        Next
        Dim others As String() = {"CenvatRule7Input", "DutyPayableReport", "DutyPayableToCentralExcise", "DutyRecivableReport", "ExciseFormRG23D", "StockLedgerForCaptiveUse"}
        ' Except leaves the names the gallery lacks, so an empty result means all six are listed.
        Assert.Empty(others.Except(names))
        Dim failed As New List(Of String)
        ' Every 100 ms the timer closes each modal window, such as a printed report's preview, so
        ' each Open returns. ToArray copies the list before closing changes OpenForms.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        InventoryReportsTests.WithMain(Sub(main)
                                     For Each name As String In others
                                         Try
                                             Dim report As Form = InventoryReportsTests.Open(name)
                                             ' Open yields Nothing when the factory's result is
                                             ' not a Form, so only an actual form is closed.
                                             If report IsNot Nothing Then report.Close()
                                         Catch ex As Exception
                                             ' The full exception text, stack included, ends up in
                                             ' the assertion's message.
                                             failed.Add(name & ": " & ex.ToString())
                                         End Try
                                     Next
                                 End Sub)
        ' Disposing the timer stops it before the checks, so it cannot close windows in later
        ' tests.
        timer.Dispose()
        Assert.Empty(failed)
    End Sub

    <Fact>
    Public Sub ItemMonthlySummaryShowsEachMonthsMovementAndF12SetsThePeriod()
        InventoryReportsTests.WithMain(Sub(main)
                                     ' The report is reached through the gallery (Alt+R) rather
                                     ' than Open, so its MDI child is then found by type.
                                     OpenGalleryEntry(Of BELMEVEL.UI.ReportForm)(main, Keys.Alt Or Keys.R, "StockItemMonthlySummary")
                                     Dim report As Form = main.MdiChildren.OfType(Of frmStockItemMonthlySummary)().Single()
                                     Assert.Equal("Stock Item Monthly Summary: Gadget B", report.Text)
                                     ' The main window's caption ends with the report's caption
                                     ' after a separator.
                                     Assert.EndsWith(" - Stock Item Monthly Summary: Gadget B", main.Text)
                                     Dim cols As Integer() = Enumerable.Range(1, 7).ToArray()
                                     ' December: in 5 @ 100 = 500, out 2 at the average 1400 / 15,
                                     ' giving 186.67, leaving 13 worth 1,400 - 186.67 = 1,213.33.
                                     ' January: in 2 @ 100 = 200, leaving 15 at 1600 / 17, worth
                                     ' 1,411.76. The grand total carries only the movement
                                     ' columns.
                                     Assert.Equal({"December 2026 5.00 500.00 2.00 186.67 13.00 1,213.33", "January 2027 2.00 200.00 0.00 0.00 15.00 1,411.76", "Grand Total 7.00 700.00 2.00 186.67"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                     InventoryReportsTests.Customize(main, Sub(dlg) InventoryReportsTests.Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                                     ' Ending at 31 December drops January's row, and its 2 and
                                     ' 200 leave the total.
                                     Assert.Equal({"December 2026 5.00 500.00 2.00 186.67 13.00 1,213.33", "Grand Total 5.00 500.00 2.00 186.67"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub ItemMonthlySummaryOpensWithNoMonthsInACompanyWithoutStockItems()
        ' A separate, empty company. ScreenDriving.WithMain is called directly because
        ' InventoryReportsTests.WithMain always opens StockCo.
        InventoryReportsTests.db.CreateCompanyDatabase("NoItemsCo")
        ScreenDriving.WithMain(Sub(main)
                                   OpenGalleryEntry(Of BELMEVEL.UI.ReportForm)(main, Keys.Alt Or Keys.R, "StockItemMonthlySummary")
                                   ' With no items there are no month rows, and the total row
                                   ' shows four zeros.
                                   Assert.Equal({"Grand Total 0.00 0.00 0.00 0.00"}, InventoryReportsTests.Rows(Grid(main.MdiChildren.OfType(Of frmStockItemMonthlySummary)().Single(), "grd"), Enumerable.Range(1, 7).ToArray()))
                               End Sub, "NoItemsCo")
    End Sub

    <Fact>
    Public Sub StockAgeingSplitsTheStockOnHandByAgeFirstInFirstOut()
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As Form = InventoryReportsTests.Open("StockAgeing")
                                     ' SetParam replaces the report's parameters and UpdateReport
                                     ' reruns it as at 31 Jan 2027, which the caption then shows.
                                     CType(report, IReportForm).SetParam(New ParamNewStockAgeingAnalysis With {.EndDate = New Date(2027, 1, 31)})
                                     CType(report, IReportForm).UpdateReport()
                                     Assert.Equal("Stock Ageing Analysis as on 31-Jan-2027", report.Text)
                                     Dim cols As Integer() = Enumerable.Range(1, 7).ToArray()
                                     ' First in, first out. Gadget B's 15 on hand are its latest
                                     ' receipts: 2 (6 Jan), then 5 (5 Dec), then 8 of the opening
                                     ' 10. Widget A's 23 are the 10 bought on 5 Dec plus 13 of the
                                     ' opening 20.
                                     Assert.Equal({"Gadget B 15.00 2.00 5.00 0.00 0.00 8.00", "Widget A 23.00 0.00 10.00 0.00 0.00 13.00", "Grand Total 38.00 2.00 15.00 0.00 0.00 21.00"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                     InventoryReportsTests.Customize(main, Sub(dlg) CType(Field(dlg, "chkShowAmount"), CheckBox).Checked = True)
                                     ' Amounts value each layer at its own rate: 2 × 100 = 200, 5
                                     ' × 100 = 500 and 8 × 90 = 720, total 1,420. This differs
                                     ' from the average-cost 1,411.76.
                                     Assert.Equal("Gadget B 1,420.00 200.00 500.00 0.00 0.00 720.00", InventoryReportsTests.Rows(Grid(report, "grd"), cols)(0))
                                 End Sub)
    End Sub

    ''' <summary>Duty payable (a printed report) shows its page in its preview, with the report's heading drawn, and the preview's own Close ends it.</summary>
    <Fact>
    Public Sub DutyPayableShowsItsPageInAPreviewThatClosesFromItself()
        ' Quarters 0 to 2 are the top half of the page.
        Dim inked As Integer = InkedInPreview("DutyPayableReport", 0, 2)
        Assert.True(inked > 500, "the page shows no report: " & inked)
    End Sub

    ''' <summary>Duty payable to central excise (a printed report) draws its form's headings, rows and tables below the page's title line in its preview.</summary>
    <Fact>
    Public Sub DutyPayableToCentralExciseDrawsItsFormInItsPreview()
        ' Quarters 1 to 4 skip the top quarter, where the title line sits.
        Dim inked As Integer = InkedInPreview("DutyPayableToCentralExcise", 1, 4)
        Assert.True(inked > 2000, "the page shows no form below its title: " & inked)
    End Sub

    ''' <summary>
    ''' Opens the printed report entry from the gallery, counts the dark pixels of its preview page from
    ''' quarter fromQuarter to quarter toQuarter of the page's height, and ends it by the preview's own Close.
    ''' </summary>
    Private Shared Function InkedInPreview(ByVal entry As String, ByVal fromQuarter As Integer, ByVal toQuarter As Integer) As Integer
        ' Stays -1 if the preview never opens; Answer's own assertion then fails first.
        Dim inked As Integer = -1
        InventoryReportsTests.WithMain(Sub(main)
                                     ' The gallery entry opens a modal preview. The answer runs
                                     ' inside its message loop and must close it, or
                                     ' OpenGalleryEntry never returns.
                                     InventoryReportsTests.Answer(Of Form)(Sub() OpenGalleryEntry(Of BELMEVEL.UI.ReportForm)(main, Keys.Alt Or Keys.R, entry),
                                                                     Sub(box)
                                                                         ' Exactly one print control is expected in the
                                                                         ' preview; Single throws otherwise.
                                                                         Dim page As Control = box.Controls.OfType(Of DevExpress.XtraPrinting.Control.PrintControl)().Single()
                                                                         Using picture As New Drawing.Bitmap(page.Width, page.Height)
                                                                             page.DrawToBitmap(picture, New Drawing.Rectangle(0, 0, page.Width, page.Height))
                                                                             ' Integer division: for a page 800 pixels high with
                                                                             ' quarters 1 to 4, rows 200 through 799 are counted.
                                                                             ' A pixel counts as dark when its brightness is
                                                                             ' under 0.3.
                                                                             Dim top As Integer = picture.Height * fromQuarter \ 4
                                                                             inked = Enumerable.Range(top, picture.Height * toQuarter \ 4 - top).Sum(Function(y) Enumerable.Range(0, picture.Width).Count(Function(x) picture.GetPixel(x, y).GetBrightness() < 0.3))
                                                                         End Using
                                                                         ' Closing through the preview's own button is the
                                                                         ' path under test for ending the preview.
                                                                         box.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Close").PerformClick()
                                                                     End Sub)
                                 End Sub)
        Return inked
    End Function

    <Fact>
    Public Sub ExciseStockRegisterListsTheItemsReceiptsAndIssuesAndF12PicksTheItem()
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As Form = InventoryReportsTests.Open("ExciseStockRegister")
                                     Assert.Equal("Excise Stock Register: Gadget B", report.Text)
                                     Dim cols As Integer() = Enumerable.Range(1, 15).ToArray()
                                     ' Gadget B's register numbers the purchase, the sale and the
                                     ' receipt note in date order. The sale row is shorter because
                                     ' its empty cells are dropped.
                                     Assert.Equal({"1 P-1 / 5-Dec-2026 Supplier Beta Purchase 5.00 100.00 500.00 0.00 0.00", "2 S-1 / 10-Dec-2026 Customer Alpha Sales 2.00 0.00",
                                                   "3 RN-1 / 6-Jan-2027 Supplier Beta Receipt Note 2.00 100.00 200.00 0.00 0.00"}, InventoryReportsTests.Rows(Grid(report, "grd"), cols))
                                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                                         InventoryReportsTests.Period(dlg, New Date(2026, 12, 1), New Date(2027, 1, 31))
                                                                         ' The item is chosen by its id, looked up in Ids and
                                                                         ' set through SelectedValue.
                                                                         CType(Field(dlg, "cboStockItem"), ComboBox).SelectedValue = InventoryReportsTests.Ids("Widget A")
                                                                     End Sub)
                                     Assert.Equal("Excise Stock Register: Widget A", report.Text)
                                     ' Widget A over December and January: in 10 @ 50 = 500, out 4
                                     ' + 3 = 7.
                                     Assert.Equal("Grand Total 10.00 500.00 0.00 7.00 0.00", String.Join(" ", cols.Select(Function(c) Grid(report, "grdGT")(0, c).Text).Where(Function(t) t <> "")))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub TheBillsReceivablesLedgerGetsAnOutstandingLetter()
        ' The sale's voucher id, which ties the bill allocation to S-1.
        Dim sale As Integer = CInt(InventoryReportsTests.db.Query("StockCo", "SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'S-1'").Rows(0)(0))
        ' Deleting first keeps a single S-1 bill however often the test runs against one database.
        InventoryReportsTests.db.ExecuteWith("StockCo", "DELETE FROM BillAllocations WHERE Name = 'S-1'")
        ' One receivable bill for S-1 on the sale's date against Customer Alpha, for 720 = 4 × 80
        ' + 2 × 200. @p0 and @p1 take the trailing arguments in order.
        InventoryReportsTests.db.ExecuteWith("StockCo", "INSERT INTO BillAllocations (VouchersID, Name, BillType, Amount, BillDate, LedgerID) VALUES (@p0, 'S-1', 1, 720, '2026-12-10', @p1)", sale, InventoryReportsTests.Ids("Customer Alpha"))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "Outstanding Letter - Customer Alpha.xml")
        ' The letter is written to this temp path. Deleting any old copy makes the Load below read
        ' this run's file.
        If IO.File.Exists(file) Then IO.File.Delete(file)
        ' Turns bill-wise tracking on for the ledger whose bills the report and the letter use.
        InventoryReportsTests.db.Execute("StockCo", "UPDATE LEDGER SET IsBillwiseOn = 1 WHERE Name = 'Customer Alpha'")
        InventoryReportsTests.WithMain(Sub(main)
                                     Dim report As BaseReports = CType(InventoryReportsTests.Open("BillsReceivables"), BaseReports)
                                     ' The ledger chosen in the options (F12), whose bills the letter lists.
                                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                                         Dim ledgers As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                                                         ledgers.SelectedIndex = ledgers.FindStringExact("Customer Alpha")
                                                                     End Sub)
                                     Dim menu As ContextMenu = report.GetGrids()(0).ContextMenu
                                     ' The Letter item shows a modal form, which is closed at
                                     ' once; the letter file is checked afterwards.
                                     InventoryReportsTests.Answer(Of Form)(Sub() menu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = "&Letter").PerformClick(), Sub(box) box.Close())
                                 End Sub)
        Dim letter As New Xml.XmlDocument
        letter.Load(file)
        ' The w:t elements hold the document's text runs, in document order.
        Dim text As String() = letter.GetElementsByTagName("w:t").Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).ToArray()
        Assert.Contains("To Customer Alpha", text)
        Assert.Contains("The bills below are still outstanding in our books, 720.00 Dr in all. Kindly arrange to settle them.", text)
        ' The three runs after the Pending heading are the bill's name, date and amount.
        Assert.Equal({"S-1", "10-Dec-2026", "720.00 Dr"}, text.SkipWhile(Function(t) t <> "Pending").Skip(1).Take(3))
    End Sub
End Class
