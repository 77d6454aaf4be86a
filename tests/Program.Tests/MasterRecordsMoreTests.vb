' Drives more master screens through the gallery's factory against the HomeCo database. Each test
' seeds rows through the fixture, works the screen's private controls by field name, then queries
' the tables to check what was stored. ClickTask fires a task in a screen's common-task strip,
' which the MRP list test uses for New, Edit, Refresh and Delete. The other screens are driven by
' keys: Alt+C starts a blank record, Ctrl+A saves and Alt+D deletes, with deletions wrapped in
' Answering so their question gets Yes. The security test writes gemSecurity rows and removes them
' in a Finally, so later tests in the shared collection are not restricted.
Imports System.Reflection
Imports BELMEVEL

''' <summary>
''' More of the masters (013) as the masters gallery's factory opens them on HomeCo: the MRP
''' list's tasks, re-order levels, budgets, the stock item's lists, labels and the ledger's dialogs.
''' </summary>
<Collection("Company")>
Public Class MasterRecordsMoreTests
    ''' <summary>
    ''' Fixture shared by the "Company" collection; every query and insert names the HomeCo database
    ''' on it.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    ''' <summary>
    ''' xUnit passes the collection's fixture to each test instance.
    ''' </summary>
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Clicks the task tagged tag in the screen's common tasks (in its left strip).</summary>
    Private Shared Sub ClickTask(ByVal screen As Form, ByVal tag As String)
        ' The strip is read from a private field and must be visible, since the click is aimed at
        ' its task items' laid-out bounds.
        Dim box As Dashboard.Windows.Forms.XPTaskBarBoxItem = CType(Field(screen, "tbiCommonTasks"), Dashboard.Windows.Forms.XPTaskBarBoxItem)
        Assert.True(box.Visible)
        box.Refresh()
        ' Single fails the test if no task, or more than one task, carries the tag.
        Dim item As Dashboard.Windows.Forms.TaskItem = box.TaskItems.Cast(Of Dashboard.Windows.Forms.TaskItem)().Single(Function(i) i.Tag = tag)
        Dim at As Drawing.RectangleF = item.Bounds
        ' OnMouseUp is protected, so it is invoked by reflection on Control. The point is 20
        ' pixels in from the task's left edge and halfway down it; for example, bounds X=10, Y=40,
        ' height 16 give (30, 48). DoEvents then runs any messages the task posted before the
        ' caller checks the result.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {New MouseEventArgs(MouseButtons.Left, 1, CInt(at.X + 20), CInt(at.Y + at.Height / 2), 0)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub MRPListTasksAddAlterAndDeleteAnItemsMRP()
        ' The item is inserted directly and its ID read back, so the MRP entry can select it by
        ' value.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('MRP Soap')")
        Dim item As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'MRP Soap'").Rows(0)(0))
        ' mrp re-queries on every call and returns Nothing once the item has no MRP row;
        ' SingleOrDefault throws if there is more than one.
        Dim mrp As Func(Of Object) = Function() db.Query("HomeCo", "SELECT MRP FROM MRP WHERE ItemId = " & item).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).SingleOrDefault()
        ' entry looks up the single open ItemMasterNew each time it is called, rather than holding
        ' a form from an earlier step.
        Dim entry As Func(Of Form) = Function() Application.OpenForms.OfType(Of BELMEVEL.Masters.ItemMasterNew)().Single()
        ' pick refreshes the list so the saved row appears, then makes the item's cell current so
        ' Edit and Delete act on that item.
        Dim pick As Action(Of Form) = Sub(list)
                                          ClickTask(list, "Refresh")
                                          Dim grd As DataGridView = CType(Field(list, "grd"), DataGridView)
                                          grd.CurrentCell = grd.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ItemName").Value) = "MRP Soap").Cells("ItemName")
                                      End Sub
        OnMaster(WID.Masters.Inventory.MRPList,
            Sub(list)
                ClickTask(list, "New")
                CType(Field(entry(), "cmbItem"), ComboBox).SelectedValue = item
                CType(Field(entry(), "txtMRP"), TextBox).Text = "99.5"
                CType(Field(entry(), "btnSave"), Button).PerformClick()
                Assert.Equal(99.5D, CDec(mrp()))

                pick(list)
                ClickTask(list, "Edit")
                ' Edit must show the stored 99.5 again; the 120 that replaces it must update the
                ' same row, since mrp would throw on a second row.
                Assert.Equal(99.5D, CDec(CType(Field(entry(), "txtMRP"), TextBox).Text))
                CType(Field(entry(), "txtMRP"), TextBox).Text = "120"
                CType(Field(entry(), "btnSave"), Button).PerformClick()
                Assert.Equal(120D, CDec(mrp()))

                pick(list)
                ' The delete question is answered Yes, after which no MRP row is left and mrp
                ' returns Nothing.
                Answering(Sub(q) q.DialogResult = DialogResult.Yes, Sub() ClickTask(list, "Delete"))
                Assert.Null(mrp())
            End Sub)
    End Sub

    <Fact>
    Public Sub StockItemStoresTheUnitsGroupCategoryAndMRPChosenFromItsLists()
        ' Two units and a category are seeded so the lists hold known entries, and their IDs are
        ' read back by symbol and name.
        db.Execute("HomeCo", "INSERT INTO tblUnitOfMeasurements (sSymbol) VALUES ('Box')", "INSERT INTO tblUnitOfMeasurements (sSymbol) VALUES ('Pcs')",
                   "INSERT INTO tblStockCategory (Name) VALUES ('Hardware')")
        Dim idOf As Func(Of String, Integer) = Function(sql) CInt(db.Query("HomeCo", sql).Rows(0)(0))
        Dim box As Integer = idOf("SELECT iUnitOfMeasureID FROM tblUnitOfMeasurements WHERE sSymbol = 'Box'")
        Dim pcs As Integer = idOf("SELECT iUnitOfMeasureID FROM tblUnitOfMeasurements WHERE sSymbol = 'Pcs'")
        Dim hardware As Integer = idOf("SELECT ID FROM tblStockCategory WHERE Name = 'Hardware'")
        Dim lists As String() = {"cmbUnits", "cmbAltUnit", "cmbUnder", "cmbCategory"}
        OnMaster(WID.Masters.Inventory.StockItems,
            Sub(f)
                Dim list As Func(Of String, ComboBox) = Function(n) CType(Field(f, n), ComboBox)
                Press(f, Keys.Alt Or Keys.C)
                CType(Field(f, "txtName"), Control).Text = "Hinge Set"
                list("cmbUnits").Text = "Pcs"
                list("cmbAltUnit").Text = "Box"
                list("cmbUnder").Text = "Primary"
                list("cmbCategory").Text = "Hardware"
                CType(Field(f, "txtMRP"), Control).Text = "45.5"
                Press(f, Keys.Control Or Keys.A)
                Dim row As DataRow = db.Query("HomeCo", "SELECT ID, UnitID, AlternateID, Parentgroupid, Categoryid FROM tblStockItem WHERE Name = 'Hinge Set'").Rows(0)
                ' The stored IDs must match the chosen entries: Pcs as the base unit, Box as the
                ' alternate, group 1 for Primary, and the seeded category. The MRP is stored in
                ' the MRP table, keyed by the item's ID.
                Assert.Equal(New Object() {pcs, box, 1, hardware}, New Object() {row(1), row(2), row(3), row(4)})
                Assert.Equal(45.5D, CDec(db.Query("HomeCo", "SELECT MRP FROM MRP WHERE ItemId = " & CInt(row(0))).Rows(0)(0)))

                ' After Alt+C every list is unselected and the MRP box is empty, so the values
                ' shown after picking the item in cmbUnderView can only come from loading it.
                Press(f, Keys.Alt Or Keys.C)
                Assert.All(lists, Sub(n) Assert.Equal(-1, list(n).SelectedIndex))
                Assert.Equal("", CType(Field(f, "txtMRP"), Control).Text)
                CType(Field(f, "cmbUnderView"), ComboBox).SelectedValue = row(0)
                Assert.Equal({"Pcs", "Box", "Primary", "Hardware", "45.5"}, lists.Select(Function(n) list(n).Text).Concat({CType(Field(f, "txtMRP"), Control).Text}).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub ReorderLevelsListTheItemsAndSaveAndDeleteAnItemsLevel()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Reorder Nut')", "INSERT INTO Priority_Type (Priority) VALUES ('Urgent')")
        Dim item As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Reorder Nut'").Rows(0)(0))
        ' level joins the item's reorder row to the period and priority tables, so the assertions
        ' compare names rather than IDs.
        Dim level As Func(Of DataRowCollection) = Function() db.Query("HomeCo", "SELECT p.Per_PeriodName, t.Priority FROM tblReorderLevel r LEFT JOIN [Period] p ON p.Per_PeriodID = r.Per_PeriodID LEFT JOIN Priority_Type t ON t.RangeID = r.Per_PriorityId WHERE r.ItemID = " & item).Rows
        OnMaster(WID.Masters.Inventory.ReorderLevels,
            Sub(f)
                ' grd is typed Object, so GetCellText, SetCellValue and CurrentCell are late-bound
                ' calls.
                Dim grd As Object = Field(f, "grd")
                ' row searches rows 1 to RowCount for the one whose column 3 holds the item, and
                ' it is evaluated afresh on each use.
                Dim row As Func(Of Integer) = Function() Enumerable.Range(1, CInt(grd.RowCount)).Single(Function(r) CStr(grd.GetCellText(r, 3)) = "Reorder Nut")
                ' Column 6 takes the period name and column 9 the priority name.
                grd.SetCellValue(row(), 6, "Months")
                grd.SetCellValue(row(), 9, "Urgent")
                Press(f, Keys.Control Or Keys.A)
                Assert.Equal({"Months", "Urgent"}, level().Cast(Of DataRow)().Single().ItemArray)
                Assert.Equal("Months", CStr(grd.GetCellText(row(), 6)))

                ' The current cell is moved onto the item's row so that Alt+D deletes that item's
                ' level, with the question answered Yes.
                grd.CurrentCell.MoveTo(row(), 6)
                Answering(Sub(q) q.DialogResult = DialogResult.Yes, Sub() Press(f, Keys.Alt Or Keys.D))
                Assert.Equal(0, level().Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScenarioListsThePrimaryVoucherTypesAndKeepsThoseChecked()
        OnMaster(WID.Masters.Accounts.Scenarios,
            Sub(f)
                Dim include As CheckedListBox = CType(Field(f, "lst_Include"), CheckedListBox)
                Dim exclude As CheckedListBox = CType(Field(f, "lst_Exclude"), CheckedListBox)
                Dim names As Func(Of CheckedListBox, String()) = Function(l) l.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
                Assert.Contains("Sales Order", names(include))
                ' The include and exclude lists must offer the same voucher-type names.
                Assert.Equal(names(include), names(exclude))
                Press(f, Keys.Alt Or Keys.C)
                CType(Field(f, "txt_Name"), Control).Text = "Orders Only"
                ' Items are checked by an index found from their names. After the save, the stored
                ' includes come back in name order and the include list is left unchecked.
                include.SetItemChecked(Array.IndexOf(names(include), "Sales Order"), True)
                include.SetItemChecked(Array.IndexOf(names(include), "Purchase Order"), True)
                Press(f, Keys.Control Or Keys.A)
                Assert.Equal({"Purchase Order", "Sales Order"}, db.Query("HomeCo", "SELECT Primary_VoucherType FROM tblPrimaryVoucherType WHERE PkPrimaryID IN (SELECT fkPrimaryID FROM tblScenario_Include WHERE fkScenarioID IN (SELECT PkScenarioID FROM tblScenario WHERE Name = 'Orders Only')) ORDER BY Primary_VoucherType").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
                Assert.Empty(include.CheckedItems)
                ' A second scenario is saved, so that picking Orders Only in cmbUnderView is a
                ' real change of selection and its checks must be restored from storage.
                Press(f, Keys.Alt Or Keys.C)
                CType(Field(f, "txt_Name"), Control).Text = "Other Plan"
                Press(f, Keys.Control Or Keys.A)
                CType(Field(f, "cmbUnderView"), ComboBox).SelectedIndex = CType(Field(f, "cmbUnderView"), ComboBox).FindStringExact("Orders Only")
                Assert.Equal({"Purchase Order", "Sales Order"}, include.CheckedItems.Cast(Of Object)().Select(Function(i) i.ToString()).OrderBy(Function(n) n).ToArray())
            End Sub)
    End Sub

    ''' <summary>
    ''' Account groups, units of measure and stock categories are saved and deleted only as the company's security
    ''' (Tools > Security) lets their windows: at level 1 a save or delete is refused, at 2 a delete; at 3 a unit is saved.
    ''' </summary>
    <Fact>
    Public Sub GroupsUnitsAndCategoriesAreSavedAndDeletedOnlyAsTheSecurityLets()
        ' Groups and units get level 1 and categories level 2, matching the refusals asserted
        ' below.
        db.Execute("HomeCo", "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & WID.Masters.Accounts.Groups & "', 'Groups', 1)",
                   "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & WID.Masters.Inventory.UnitsOfMeasure & "', 'Units', 1)",
                   "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('" & WID.Masters.Inventory.StockCategories & "', 'Categories', 2)")
        ' The Finally deletes every gemSecurity row even when an assertion fails.
        Try
            WithMain(Sub(main)
                         ' The group, unit and category objects are made from their views without
                         ' opening a screen, inside WithMain.
                         Dim group As IAccountGroup = New BELMEVEL.Masters.AccountGroupView().CreateGroup()
                         Assert.Throws(Of System.Security.SecurityException)(Sub() group.Save())
                         Assert.Throws(Of System.Security.SecurityException)(Sub() group.Delete())
                         Dim unit As IUnitOfMeasure = New BELMEVEL.Masters.UnitOfMeasureView().CreateUnitOfMeasure()
                         unit.SymbolName = "Crate"
                         Assert.Throws(Of System.Security.SecurityException)(Sub() unit.Save())
                         Assert.Throws(Of System.Security.SecurityException)(Sub() Call New BELMEVEL.Masters.StockCategory(New BELMEVEL.Masters.StockCategoryView()).Delete())
                         ' Raising every row to level 3 lets the same unit object save without an
                         ' exception.
                         db.Execute("HomeCo", "UPDATE gemSecurity SET SecurityLevel = 3")
                         unit.Save()
                     End Sub)
        Finally
            db.Execute("HomeCo", "DELETE FROM gemSecurity")
        End Try
    End Sub
End Class
