' Opens inventory and account masters through the masters factory inside the MDI main window and
' checks that they show, close on Escape and save. The screens covered are the MRP list,
' scenarios, re-order levels and stock item attributes. Open closes and records any modal message
' a screen raises, so a test can assert there were none. ShowsOnTop hit-tests from the screen down
' to the deepest control at a point, to show a control is not covered by another. Each test shows
' MDIMain.DefInstance and hides and disposes it in Finally.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The inventory masters of 013 (MRP list, scenario, re-order levels, item attribute templates) on HomeCo.</summary>
<Collection("Company")>
Public Class InventoryMastersTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the master of window ID sWID from the masters gallery's factory; modal messages it shows are closed and kept in shown.</summary>
    Private Shared Function Open(ByVal main As MDIMain, ByVal sWID As String, ByVal shown As List(Of String)) As Form
        ' For each modal form, the texts of all its controls are joined into one string, which is
        ' kept before the form is closed.
        Answering(Sub(f)
                      shown.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                      f.Close()
                  End Sub, Sub()
                               Call New BELMEVEL.Masters.MasterFactory().Show(sWID)
                               ' Lets the new window finish showing before the action returns.
                               Application.DoEvents()
                           End Sub)
        ' The active MDI child is taken as the opened master; if the factory opened nothing, this
        ' could be another window or Nothing.
        Return main.ActiveMdiChild
    End Function


    ''' <summary>True when the top-most control at the middle of ctl (searched down from the screen) is ctl or one of its parts.</summary>
    Private Shared Function ShowsOnTop(ByVal screen As Form, ByVal ctl As Control) As Boolean
        ' Middle of ctl in screen coordinates; e.g. a 200 by 100 grid gives its client point (100,
        ' 50), converted to the screen.
        Dim pt As Drawing.Point = ctl.PointToScreen(New Drawing.Point(ctl.Width \ 2, ctl.Height \ 2))
        Dim found As Control = screen
        ' Each pass goes one level down to the child under the point, in that parent's own client
        ' coordinates, and stops when there is no child; found is then the deepest control at the
        ' point.
        Do
            Dim child As Control = found.GetChildAtPoint(found.PointToClient(pt))
            If child Is Nothing Then Exit Do
            found = child
        Loop
        ' Contains also accepts any descendant of ctl, such as a part inside the grid.
        Return found Is ctl OrElse ctl.Contains(found)
    End Function


    <Fact>
    Public Sub MRPListClosesOnEscape()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Dim list As Form = Open(main, WID.Masters.Inventory.MRPList, New List(Of String))
            Press(list, Keys.Escape)
            Application.DoEvents()
            ' IsDisposed becomes True only if the Escape actually closed the list.
            Assert.True(list.IsDisposed, "Escape reaches the base screen, which closes the list")
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MRPListShowsEveryItemWithItsMRP()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Soap Bar')")
        Dim itemID As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Soap Bar'").Rows(0)(0))
        ' The item id is passed as the parameter @p0 rather than written into the SQL text.
        db.ExecuteWith("HomeCo", "INSERT INTO MRP (ItemId, MRP) VALUES (@p0, 42.5)", itemID)
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim list As Form = Open(main, WID.Masters.Inventory.MRPList, shown)
            Assert.Empty(shown)
            ' DataSource is read by reflection on the grid's runtime type; the cast requires it to
            ' be a DataTable.
            Dim rows As DataTable = CType(CType(Field(list, "grd"), Control).GetType().GetProperty("DataSource").GetValue(Field(list, "grd")), DataTable)
            ' Select with a filter expression; Single throws unless exactly one row has that item
            ' name.
            Dim soap As DataRow = rows.Select("ItemName = 'Soap Bar'").Single()
            Assert.Equal(42.5D, CDec(soap("MRP")))
            Assert.True(ShowsOnTop(list, CType(Field(list, "grd"), Control)))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ScenarioScreenSavesAScenarioWithItsIncludedVoucherTypes()
        ' Id of the Receipt primary voucher type, used both to fill the list and to check the
        ' saved link.
        Dim receiptID As Integer = CInt(db.Query("HomeCo", "SELECT PkPrimaryID FROM tblPrimaryVoucherType WHERE Primary_VoucherType = 'Receipt'").Rows(0)(0))
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim screen As Form = Open(main, WID.Masters.Accounts.Scenarios, shown)
            Assert.Empty(shown)
            CType(Field(screen, "txt_Name"), Control).Text = "Plan 2027"
            ' The voucher type is added straight into the list already checked, as a ListBoxItem
            ' of name and id, instead of being picked on screen.
            CType(Field(screen, "lst_Include"), CheckedListBox).Items.Add(New BELMEVEL.Masters.ListBoxItem("Receipt", receiptID), True)
            Press(screen, Keys.Control Or Keys.A)
            Dim saved As DataTable = db.Query("HomeCo", "SELECT PkScenarioID FROM tblScenario WHERE Name = 'Plan 2027'")
            Assert.Equal(1, saved.Rows.Count)
            ' Exactly one tblScenario_Include row must link the saved scenario's id to the Receipt
            ' id.
            Assert.Equal(1, db.Query("HomeCo", "SELECT * FROM tblScenario_Include WHERE fkScenarioID = " & CInt(saved.Rows(0)(0)) & " AND fkPrimaryID = " & receiptID).Rows.Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReorderLevelScreenShowsItsItemGrid()
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim screen As Form = Open(main, WID.Masters.Inventory.ReorderLevels, shown)
            Assert.True(ShowsOnTop(screen, CType(Field(screen, "grd"), Control)))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StockItemAttributesScreenShowsItsLabelledFieldsOnItsTabs()
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim screen As Form = Open(main, WID.Masters.Inventory.ItemAttributes, shown)
            Assert.Empty(shown)
            ' Collects every non-public instance field of Control type declared on the screen's
            ' own class, inherited ones excluded.
            Dim fields As List(Of Control) = screen.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) _
                .Where(Function(f) GetType(Control).IsAssignableFrom(f.FieldType)).Select(Function(f) CType(f.GetValue(screen), Control)).ToList()
            ' 129 is the exact count, so adding or removing a control field on the screen changes
            ' it.
            Assert.Equal(129, fields.Count)
            ' Each field must be set and lie in the screen's control tree.
            Assert.All(fields, Sub(c) Assert.True(c IsNot Nothing AndAlso screen.Contains(c)))
            Assert.All(fields.OfType(Of Label)(), Sub(l) Assert.NotEqual("", l.Text))
            Dim tabs As TabControl = CType(Field(screen, "TabControl1"), TabControl)
            ' The tab captions must match this list in this order.
            Assert.Equal({"General", "Advanced", "Supplier", "Attributes", "Excise Manufacturing"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
            Assert.True(ShowsOnTop(screen, CType(Field(screen, "txtName"), Control)))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StockItemAttributesScreenSavesANewTemplate()
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim screen As Form = Open(main, WID.Masters.Inventory.ItemAttributes, shown)
            Press(screen, Keys.Alt Or Keys.C)
            CType(Field(screen, "txtName"), Control).Text = "Shirt Sizes"
            CType(Field(screen, "txtDesc"), Control).Text = "Sizes and colours of shirts"
            Press(screen, Keys.Control Or Keys.A)
            ' The new template must be stored with both the name and the description that were
            ' typed.
            Assert.Equal(1, db.Query("HomeCo", "SELECT ItemAttributeID FROM ItemAttribute WHERE Name = 'Shirt Sizes' AND Description = 'Sizes and colours of shirts'").Rows.Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
