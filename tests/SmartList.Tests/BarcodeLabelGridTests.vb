Imports System.Windows.Forms
Imports BELMEVEL.SmartList

''' <summary>
''' Barcode labels: the item grid's IsSelected column is a tick box (the query's CAST(NULL AS BIT)),
''' so the user ticks one row, then the next, and OK makes the labels of the ticked items.
''' </summary>
<Collection("Database")>
Public Class BarcodeLabelGridTests
    Inherits OwnCompanyTests

    Public Sub New(ByVal db As SqlServerFixture)
        MyBase.New(db, "SLBarcodeGrid")
    End Sub

    <Fact>
    Public Sub TwoRowsAreTickedInTurnAndTheirLabelsMade()
        db.Execute(Company, "INSERT INTO tblStockItem (Name, Partnumber) VALUES ('Blue Pen', 'PN-1')", "INSERT INTO tblStockItem (Name, Partnumber) VALUES ('Red Pencil', 'PN-2')", "INSERT INTO tblStockItem (Name, Partnumber) VALUES ('Ink Bottle', 'PN-3')")
        Using f As New frmCustomize
            AddHandler f.FormClosing, Sub(s, e) f.DialogResult = DialogResult.OK
            f.Show()
            Application.DoEvents()
            Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
            Assert.IsType(Of DataGridViewCheckBoxColumn)(grid.Columns("IsSelected"))
            For Each name In {"Blue Pen", "Ink Bottle"}
                ' The user clicks the row's tick box: the grid moves there and ticks it.
                grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Name").Value) = name).Cells("IsSelected")
                GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, grid.CurrentCell.RowIndex)})
            Next
            Assert.Equal("Ink Bottle", CStr(grid.CurrentRow.Cells("Name").Value))
            DirectCast(f.Controls.Find("btnOK", True).Single(), Button).PerformClick()
            Dim labels = f.Report.Bands.Single().Controls.Select(Function(c) c.Text).ToList()
            ' A label reads the item's part number and name (the display fields ITEM.Part_No;ITEM.Name).
            Assert.Equal({"PN-1  Blue Pen", "PN-3  Ink Bottle"}, labels.OrderBy(Function(t) t).ToArray())
        End Using
    End Sub
End Class
