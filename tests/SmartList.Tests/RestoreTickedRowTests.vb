' Adds a project and deletes it through the Project list, then opens the restore window and
' presses Restore twice. The first press leaves the grid untouched, and the project must stay
' gone. The second follows flipping the first row's Export box, and the project must come back
' while the grid empties.
Imports System.Windows.Forms
Imports BELMEVEL.SmartList

''' <summary>
''' Restore Deleted Data: Restore with nothing ticked restores nothing; a ticked row is restored
''' and then no longer listed.
''' </summary>
<Collection("Database")>
Public Class RestoreTickedRowTests
    Inherits OwnCompanyTests

    Public Sub New(ByVal db As SqlServerFixture)
        MyBase.New(db, "SLTicked")
    End Sub

    <Fact>
    Public Sub ATickedRowIsRestoredAndNoLongerListed()
        db.ExecuteWith(Company, "INSERT INTO Project (Name) VALUES (@n)", "Shop Sign")
        Dim list As New Project
        list.DeleteSelectedItem(list.DataTable.Rows.Cast(Of DataRow)().Single(Function(r) Convert.ToString(r("Name")) = "Shop Sign"))
        ' click reads the named bar button from the form by reflection and fires it, as a toolbar
        ' press would.
        Dim click = Sub(f As Form, name As String) CType(f.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f), DevExpress.XtraBars.BarButtonItem).PerformClick()

        Using r As New frmRestoreData
            r.Show()
            Application.DoEvents()
            click(r, "barRestore")
            Assert.Equal(0, db.Query(Company, "SELECT ID FROM Project WHERE Name = 'Shop Sign'").Rows.Count)

            ' The user clicks the row's Export tick box, then Restore.
            Dim grid As DataGridView = r.Controls.Find("grd", True).OfType(Of DataGridView)().Single()
            Dim cell As DataGridViewCell = grid.Rows(0).Cells("Export")
            grid.CurrentCell = cell
            ' The value is toggled rather than set, so the test expects the row to start unticked.
            cell.Value = Not CBool(cell.Value)
            click(r, "barRestore")

            Assert.Equal(1, db.Query(Company, "SELECT ID FROM Project WHERE Name = 'Shop Sign'").Rows.Count)
            Assert.Equal(0, grid.Rows.Count)
        End Using
    End Sub
End Class
