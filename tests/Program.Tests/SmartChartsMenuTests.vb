' Seeds one sales voucher that sells seven units of a stock item, then opens the chart screen from
' the main window's View menu. It checks that the gallery's chart has a point for that item with
' that quantity. It then calls the screen's non-public chart-type click handler through
' reflection, passing event arguments built around the Pie gallery item, and checks that the first
' series now uses a pie view.
Imports System.Reflection
Imports BELMEVEL.UI
Imports BELMEVEL.SmartCharts
Imports DevExpress.XtraCharts

''' <summary>The chart designer (008) opened from the main window's View menu.</summary>
<Collection("Company")>
Public Class SmartChartsMenuTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ViewSmartChartsChartsTheQuantitySoldPerItemAndTakesAnotherChartType()
        ' The inserts run in order: the item, then a voucher of the Sales type, then an allocation
        ' that uses subselects to link the two with quantity 7. The last two inserts depend on the
        ' rows created before them.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Chart Pen')",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate) SELECT VoucherType_Id, 'SC-1', '2026-12-13' FROM VoucherType WHERE Name = 'Sales'",
                   "INSERT INTO InventoryAllocation (VouchersID, StockItemsID, Quantity) SELECT (SELECT VouchersID FROM Vouchers WHERE VoucherNumber = 'SC-1'), (SELECT ID FROM tblStockItem WHERE Name = 'Chart Pen'), 7")
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            ' The menu strip sits inside a DevExpress bar dock control rather than directly on the
            ' form, so the search goes through each dock's controls. Item texts keep their
            ' mnemonic ampersand.
            Dim view = main.Controls.OfType(Of DevExpress.XtraBars.BarDockControl)().SelectMany(Function(d) d.Controls.OfType(Of MenuStrip)()).First().Items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = "&View")
            view.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = "Smart C&harts").PerformClick()
            Dim gallery = main.MdiChildren.OfType(Of frmChartsGallery)().Single()
            Dim chart = DirectCast(Field(gallery, "ChartControl1"), ChartControl)
            Assert.True(chart.Visible)
            ' The argument is the item name and the first value is the summed quantity: one
            ' allocation of 7 gives 7.
            Assert.Contains(chart.Series(0).Points, Function(p) CStr(p.Argument) = "Chart Pen" AndAlso p.Values(0) = 7)

            Dim types = DirectCast(Field(gallery, "gddChartType"), DevExpress.XtraBars.Ribbon.GalleryDropDown)
            ' Searches every group, and Single asserts that exactly one item is captioned Pie.
            Dim pie = types.Gallery.Groups.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItemGroup)().SelectMany(Function(g) g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)()).Single(Function(i) i.Caption = "Pie")
            ' The drop-down is passed as the sender, just as a real click on the Pie item would
            ' pass it.
            GetType(frmChartsGallery).GetMethod("gddChartType_GalleryItemClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(gallery, New Object() {types, New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(pie)})
            Assert.IsType(Of PieSeriesView)(chart.Series(0).View)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
