Imports BELMEVEL
Imports BELMEVEL.Reports
Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' More of reports R24-R46, over ReportsR24Tests' company (StockCo, its figures worked by hand there):
''' Widget A closes at 23 (20 + 10 - 4 - 3) at 1300 / 30, Gadget B at 15 (10 + 5 - 2 + 2) at 1600 / 17.
''' </summary>
<Collection("Company")>
Public Class ReportsR24MoreTests
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        Dim company As New ReportsR24Tests(fixture)
    End Sub

    Private Shared Function Grid(ByVal report As Form, ByVal name As String) As GridControl
        Return CType(Field(report, name), GridControl)
    End Function

    ''' <summary>Opens the report's options dialog from its grid's right-click menu (Customize...) and answers it with answer, then OK.</summary>
    Private Shared Sub CustomizeFromMenu(ByVal report As Form, ByVal answer As Action(Of Form))
        Dim menu As ContextMenu = CType(report, BaseReports).GetGrids()(0).ContextMenu
        ReportsR24Tests.Answer(Of BaseDlgReportCustomize)(Sub() menu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = "&Customize...").PerformClick(),
                                                           Sub(dlg)
                                                               answer(dlg)
                                                               CType(Field(dlg, "btnOK"), Button).PerformClick()
                                                           End Sub)
    End Sub

    <Fact>
    Public Sub R25StockQueryShowsTheItemsClosingStockAndItsOptionsPickAnother()
        ReportsR24Tests.WithMain(Sub(main)
                                     Dim report As Form = ReportsR24Tests.Open("StockQueryReport")
                                     Assert.Equal("Stock Query: Gadget B", report.Text)
                                     Assert.Equal({"Closing Balance 15.00", "Rate (Average Cost) 94.12", "Closing Value 1,411.76", "Last Purchased 6-Jan-2027  Supplier Beta  2.00 @ 100.00", "Last Sold 10-Dec-2026  Customer Alpha  2.00 @ 200.00"},
                                                  ReportsR24Tests.Rows(Grid(report, "Grd"), 1, 2).Skip(3).Take(5))
                                     Assert.Equal({"Opening Balance 10.00", "Main Location 5.00", "Total 15.00"}, ReportsR24Tests.Rows(Grid(report, "Grdgdwnbtdet"), 1, 2))
                                     CustomizeFromMenu(report, Sub(dlg)
                                                                   CType(Field(dlg, "cboStockItem"), ComboBox).Text = "Widget A"
                                                                   CType(Field(dlg, "chkShowItemOfSameGroup"), CheckBox).Checked = True
                                                               End Sub)
                                     Assert.Equal("Stock Query: Widget A", report.Text)
                                     Assert.Equal({"Closing Balance 23.00", "Rate (Average Cost) 43.33", "Closing Value 996.67"}, ReportsR24Tests.Rows(Grid(report, "Grd"), 1, 2).Skip(3).Take(3))
                                     Assert.Equal({"Gadget B 15.00 94.12 200.00"}, ReportsR24Tests.Rows(Grid(report, "GrdItemOfSameGroup"), 1, 2, 3, 4))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub R27ItemMovementListsSuppliersAndBuyersAndF12SetsThePeriod()
        ReportsR24Tests.WithMain(Sub(main)
                                     Dim report As Form = ReportsR24Tests.Open("ItemMovementAnalysis")
                                     Assert.Equal("Item Movement Analysis: Gadget B", report.Text)
                                     Assert.Equal({"Movement Inward Suppliers 7.00 100 700.00", "Supplier Beta 7.00 100 100 700.00", "Movement Outward Buyers 2.00 200 400.00", "Customer Alpha 2.00 200 200 400.00"},
                                                  ReportsR24Tests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6))
                                     ReportsR24Tests.Customize(main, Sub(dlg) ReportsR24Tests.Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31)))
                                     Assert.Equal({"Movement Inward Suppliers 5.00 100 500.00", "Supplier Beta 5.00 100 100 500.00", "Movement Outward Buyers 2.00 200 400.00", "Customer Alpha 2.00 200 200 400.00"},
                                                  ReportsR24Tests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub R24OrderSummaryListsWhatOrdersStillBringInAndTakeOut()
        ReportsR24Tests.WithMain(Sub(main)
                                     Dim report As Form = ReportsR24Tests.Open("OrderSummary")
                                     Assert.Equal({"Gadget B 6.00 100.00 600.00", "Widget A 10.00 80.00 800.00"}, ReportsR24Tests.Rows(Grid(report, "grd"), 1, 2, 3, 4, 5, 6, 7))
                                     Assert.Equal("Grand Total 6.00 600.00 10.00 800.00", String.Join(" ", Enumerable.Range(1, 7).Select(Function(c) Grid(report, "grdGT")(0, c).Text).Where(Function(t) t <> "")))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub R32OrderDetailsListsOrdersStillPendingAndF12PicksTheParts()
        ReportsR24Tests.WithMain(Sub(main)
                                     Dim report As Form = ReportsR24Tests.Open("OrderDetails")
                                     Dim cols As Integer() = {2, 6, 7, 8, 12, 13, 14, 15}
                                     Assert.Equal({"Outstanding Sales Orders", "Widget A 8-Dec-2026 SO-1 Customer Alpha 10.00 10.00 80.00 800.00", "Total 10.00 10.00 800.00",
                                                   "Outstanding Purchase Orders", "Gadget B 3-Dec-2026 PO-1 Supplier Beta 6.00 6.00 100.00 600.00", "Total 6.00 6.00 600.00"}, ReportsR24Tests.Rows(Grid(report, "grd"), cols))
                                     ReportsR24Tests.Customize(main, Sub(dlg)
                                                                         CType(Field(dlg, "dtpTo"), DateTimePicker).Value = New Date(2026, 12, 31)
                                                                         CType(Field(dlg, "chkOutStandingPurOrders"), CheckBox).Checked = False
                                                                     End Sub)
                                     Assert.Equal({"Outstanding Sales Orders", "Widget A 8-Dec-2026 SO-1 Customer Alpha 10.00 10.00 80.00 800.00", "Total 10.00 10.00 800.00"}, ReportsR24Tests.Rows(Grid(report, "grd"), cols))
                                 End Sub)
    End Sub
End Class
