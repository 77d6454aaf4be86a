Imports System.Windows.Forms
Imports BELMEVEL.SmartList

''' <summary>
''' S3 barcode labels: the item grid's IsSelected column is a tick box (the query's CAST(NULL AS BIT)),
''' so the user ticks one row, then the next, and OK makes the labels of the ticked items.
''' </summary>
<Collection("Database")>
Public Class BarcodeLabelGridTests
    Implements IDisposable

    Private Const Company As String = "SLBarcodeGrid"
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
        db.CreateCompanyDatabase(Company)
        BELMEVEL.UtilityGlobals.gCompany.Database = Company
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    <Fact>
    Public Sub TwoRowsAreTickedInTurnAndTheirLabelsMade()
        db.Execute(Company, "INSERT INTO tblStockItem (Name) VALUES ('Blue Pen')", "INSERT INTO tblStockItem (Name) VALUES ('Red Pencil')", "INSERT INTO tblStockItem (Name) VALUES ('Ink Bottle')")
        Using f As New frmCustomize
            AddHandler f.FormClosing, Sub(s, e) f.DialogResult = DialogResult.OK
            f.Show()
            Application.DoEvents()
            Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
            Assert.IsType(Of DataGridViewCheckBoxColumn)(grid.Columns("IsSelected"))
            For Each name In {"Blue Pen", "Ink Bottle"}
                ' The user clicks the row's tick box: the grid moves there and ticks it.
                grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Name").Value) = name).Cells("IsSelected")
                grid.CurrentCell.Value = True
            Next
            Assert.Equal("Ink Bottle", CStr(grid.CurrentRow.Cells("Name").Value))
            DirectCast(f.Controls.Find("btnOK", True).Single(), Button).PerformClick()
            Dim labels = f.Report.Bands.Single().Controls.Select(Function(c) c.Text).ToList()
            Assert.Equal(2, labels.Count)
            Assert.Contains(labels, Function(t) t.EndsWith("Blue Pen"))
            Assert.Contains(labels, Function(t) t.EndsWith("Ink Bottle"))
        End Using
    End Sub
End Class
