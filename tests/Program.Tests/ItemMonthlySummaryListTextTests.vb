' Checks that the stock item monthly summary's Customize dialog fills its item box with item
' names, and that the open list's row height is tall enough to show them. The test opens the
' report from the gallery, reads the second entry of cboStockItemName, and draws that entry into a
' bitmap the size of one list row. If no dark pixel appears in the bitmap, the row is too short to
' show a whole line of the item's text.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>Stock item monthly summary over StockCo (see InventoryReportsTests): F12's open item list shows the names.</summary>
<Collection("Company")>
Public Class ItemMonthlySummaryListTextTests
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        ' Builds an InventoryReportsTests over the same fixture, so whatever its constructor
        ' prepares is ready before the test runs; the instance itself is not kept.
        Dim company As New InventoryReportsTests(fixture)
    End Sub

    <Fact>
    Public Sub ItemMonthlySummaryF12ItemListRowsHoldTheItemNames()
        InventoryReportsTests.WithMain(Sub(main)
                                     OpenGalleryEntry(Of BELMEVEL.UI.ReportForm)(main, Keys.Alt Or Keys.R, "StockItemMonthlySummary")
                                     InventoryReportsTests.Customize(main, Sub(dlg)
                                                                         Dim box As ComboBox = CType(Field(dlg, "cboStockItemName"), ComboBox)
                                                                         ' Index 1 is the first item name, because the
                                                                         ' expected name is read from the second entry.
                                                                         Assert.Equal("Widget A", box.GetItemText(box.Items(1)))
                                                                         ' The open list draws a row as Mono does: the item's text in a row of the box's item height, whole lines only.
                                                                         Using row As New Drawing.Bitmap(box.DropDownWidth, box.GetItemHeight(1)), g As Drawing.Graphics = Drawing.Graphics.FromImage(row), f As New Drawing.StringFormat(Drawing.StringFormatFlags.LineLimit)
                                                                             ' A white background makes any pixel darker than
                                                                             ' mid-grey come from the drawn text.
                                                                             g.Clear(Drawing.Color.White)
                                                                             g.DrawString(box.GetItemText(box.Items(1)), box.Font, Drawing.Brushes.Black, New Drawing.RectangleF(0, 0, row.Width, row.Height), f)
                                                                             ' Each index i maps to column i Mod width and row i
                                                                             ' \ width; for example, with a width of 120, i = 250
                                                                             ' is pixel (10, 2). LineLimit draws nothing when the
                                                                             ' row is shorter than one line, so a row that is too
                                                                             ' short fails this check.
                                                                             Assert.True(Enumerable.Range(0, row.Width * row.Height).Any(Function(i) row.GetPixel(i Mod row.Width, i \ row.Width).R < 128), "the row of height " & row.Height & " draws no text")
                                                                         End Using
                                                                     End Sub)
                                 End Sub)
    End Sub
End Class
