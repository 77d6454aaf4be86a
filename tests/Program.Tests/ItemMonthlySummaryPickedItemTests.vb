' Checks the stock item monthly summary for two items in turn, running through the Customize
' dialog each time. For each item, the dialog is checked for layout (the item box fits inside the
' client area) and for its fixed From and To dates, and then the item is picked. After the dialog
' closes, the same report window's caption and grid rows must match the picked item. One report
' form and one grid are found once and reused, so the second pass also checks that the report
' refreshes in place.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>Stock item monthly summary over StockCo (see InventoryReportsTests): F12 picks the item, in turn.</summary>
<Collection("Company")>
Public Class ItemMonthlySummaryPickedItemTests
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        ' Builds an InventoryReportsTests over the same fixture, so whatever its constructor
        ' prepares is ready before the test runs.
        Dim company As New InventoryReportsTests(fixture)
    End Sub

    <Fact>
    Public Sub ItemMonthlySummaryF12ShowsTheItemBoxAndPeriodAndOKShowsThePickedItemsMonths()
        InventoryReportsTests.WithMain(Sub(main)
                                     OpenGalleryEntry(Of BELMEVEL.UI.ReportForm)(main, Keys.Alt Or Keys.R, "StockItemMonthlySummary")
                                     ' Single fails the test if the gallery opened no summary
                                     ' window or more than one.
                                     Dim report As Form = main.MdiChildren.OfType(Of frmStockItemMonthlySummary)().Single()
                                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                                     ' Columns 1 to 7 hold the month and six amounts; a Grand
                                     ' Total row has no closing pair, so it yields four amounts.
                                     Dim cols As Integer() = Enumerable.Range(1, 7).ToArray()
                                     For Each item As String In {"Widget A", "Gadget B"}
                                         InventoryReportsTests.Customize(main, Sub(dlg)
                                                                             Dim box As ComboBox = CType(Field(dlg, "cboStockItemName"), ComboBox)
                                                                             ' The box's right edge in dialog coordinates is its
                                                                             ' width plus the Left of the box and of each parent
                                                                             ' up to, but not including, the dialog. For example,
                                                                             ' width 300 at Left 100 inside a panel at Left 20
                                                                             ' gives 420.
                                                                             Dim right As Integer = box.Width
                                                                             Dim c As Control = box
                                                                             While c IsNot dlg
                                                                                 right += c.Left
                                                                                 c = c.Parent
                                                                             End While
                                                                             Assert.True(right <= dlg.ClientSize.Width, "the item box ends at " & right & ", the dialog at " & dlg.ClientSize.Width)
                                                                             Assert.Equal(New Date(2026, 12, 5), CType(Field(dlg, "dtpFrom"), DateTimePicker).Value.Date)
                                                                             Assert.Equal(New Date(2027, 1, 6), CType(Field(dlg, "dtpTo"), DateTimePicker).Value.Date)
                                                                             ' FindStringExact returns -1 for a missing name,
                                                                             ' which would leave no item picked.
                                                                             box.SelectedIndex = box.FindStringExact(item)
                                                                         End Sub)
                                         Assert.Equal("Stock Item Monthly Summary: " & item, report.Text)
                                         ' The totals add up the months, for example Widget A's
                                         ' inward quantity is 10.00 + 0.00 = 10.00 and its outward
                                         ' value is 173.33 + 130.00 = 303.33. The closing quantity
                                         ' runs on from month to month: Widget A goes 26.00 - 3.00
                                         ' = 23.00, and Gadget B goes 13.00 + 2.00 = 15.00.
                                         Assert.Equal(If(item = "Widget A", {"December 2026 10.00 500.00 4.00 173.33 26.00 1,126.67", "January 2027 0.00 0.00 3.00 130.00 23.00 996.67", "Grand Total 10.00 500.00 7.00 303.33"},
                                                         {"December 2026 5.00 500.00 2.00 186.67 13.00 1,213.33", "January 2027 2.00 200.00 0.00 0.00 15.00 1,411.76", "Grand Total 7.00 700.00 2.00 186.67"}), InventoryReportsTests.Rows(grd, cols))
                                     Next
                                 End Sub)
    End Sub
End Class
