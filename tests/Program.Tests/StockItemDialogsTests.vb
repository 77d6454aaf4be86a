' Drives the stock item screen for a new item, and the dialogs that screen opens. WithNewItem
' opens the screen through the master factory into the shared main window, sends Alt+C through the
' form's ProcessCmdKey found by reflection, runs the test's action, then hides and disposes the
' main window. DialogsOpenedBy invokes a named handler while a timer catches each modal dialog
' that appears, passes it to a callback, closes it, and returns the dialog type names in the order
' they opened; calls to it can be nested. Other tests save with Ctrl+A and read tblStockItem back,
' or reopen the saved item in alter mode to check that fields are restored.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The stock item screen's fields and the sub-dialogs it opens (013 frmStkItem) on HomeCo.</summary>
<Collection("Company")>
Public Class StockItemDialogsTests
    Private ReadOnly db As CompanyDatabaseFixture
    ''' <summary>
    ''' Covers public and non-public members, so both the handlers and the protected ProcessCmdKey
    ''' can be found.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the stock item screen for a new item, runs act on it and closes it.</summary>
    Private Shared Sub WithNewItem(ByVal act As Action(Of Form))
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Inventory.StockItems)
            Dim item As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
            ' ProcessCmdKey is protected on Form and is reached by reflection; Alt+C starts a new
            ' item before the action runs.
            item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Alt Or Keys.C})
            act(item)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub


    ''' <summary>Calls the screen's handler while a timer hands each dialog that opens to onDialog and closes it; returns the dialogs' types.</summary>
    Private Shared Function DialogsOpenedBy(ByVal owner As Form, ByVal handler As String, ByVal args() As Object, Optional ByVal onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of Form)
        ' The invoked handler blocks while its modal dialogs run. The timer still ticks inside
        ' their message loops, which is how each dialog gets caught.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Picks the most recently opened form that is both modal and
                               ' visible.
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               ' A dialog that has already been handled is skipped, so a dialog
                               ' that is still closing is not passed on or recorded twice.
                               If dlg Is Nothing OrElse seen.Contains(dlg) Then Return
                               seen.Add(dlg)
                               ' Stopped while onDialog runs. That callback may itself open modal
                               ' dialogs, for example through a nested DialogsOpenedBy, and this
                               ' timer would otherwise close them first.
                               t.Stop()
                               If onDialog IsNot Nothing Then onDialog(dlg)
                               dlg.Close()
                               ' Restarted after each close, so the next dialog the same handler
                               ' opens is also caught.
                               t.Start()
                           End Sub
        t.Start()
        Try
            owner.GetType().GetMethod(handler, Flags).Invoke(owner, args)
        Finally
            ' Disposed even when the handler throws, so a stray timer cannot close dialogs opened
            ' later.
            t.Dispose()
        End Try
        ' Names are returned in opening order, for example frmItemAllocation, frmSerialNo,
        ' frmOpeningBalanceOfExtraUnits.
        Return seen.Select(Function(f) f.GetType().Name).ToList()
    End Function

    <Fact>
    Public Sub StockItemScreenLabelsItsFieldsOnItsPages()
        WithNewItem(Sub(item)
                        Dim tabs As TabControl = CType(Field(item, "TabControl1"), TabControl)
                        Assert.True(tabs.Visible)
                        Assert.Equal(New String() {"General", "Advanced", "Excise Manufacturing"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
                        Dim left As TableLayoutPanel = CType(Field(item, "tblGeneralLeft"), TableLayoutPanel)
                        ' Each entry lists a label field, an editor field and the expected
                        ' caption. Label and editor must both sit in the left table and on the
                        ' same row.
                        For Each pair As String() In {New String() {"lblName", "txtName", "Name"}, New String() {"lblPartNo", "txtPartNo", "Part No."}, New String() {"lblDesc", "txtDesc", "Description"}}
                            Dim lbl As Control = CType(Field(item, pair(0)), Control), ed As Control = CType(Field(item, pair(1)), Control)
                            Assert.Equal(pair(2), lbl.Text)
                            Assert.Same(left, lbl.Parent)
                            Assert.Same(left, ed.Parent)
                            Assert.Equal(left.GetRow(lbl), left.GetRow(ed))
                        Next
                        Assert.Equal("Set Components (BOM)", CType(Field(item, "chkBoM"), Control).Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub BillOfMaterialsOpensFromItsOption()
        WithNewItem(Sub(item)
                        Dim grids As Integer = 0
                        CType(Field(item, "chkBoM"), CheckBox).Checked = True
                        ' The grid count is taken inside the callback, because the dialog is
                        ' closed as soon as the callback returns.
                        Dim opened = DialogsOpenedBy(item, "chkBoM_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d) grids = d.Controls.OfType(Of GridExtensions.DataEntryGrid)().Count())
                        Assert.Equal(New String() {"frmBOM"}, opened.ToArray())
                        Assert.Equal(2, grids)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StandardRatesAndDefaultLedgersOpenFromTheirOptions()
        WithNewItem(Sub(item)
                        CType(Field(item, "chkSetStdRate"), CheckBox).Checked = True
                        Assert.Equal(New String() {"frmStandardRate"}, DialogsOpenedBy(item, "chkSetStdRate_Click", New Object() {Nothing, EventArgs.Empty}).ToArray())
                        CType(Field(item, "chkSpecifyDefaultLedgers"), CheckBox).Checked = True
                        Assert.Equal(New String() {"frmDefaultLedgers"}, DialogsOpenedBy(item, "chkSpecifyDefaultLedgers_Click", New Object() {Nothing, EventArgs.Empty}).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub OpeningQuantityOpensAllocationSerialNumbersAndExtraUnits()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtQuantity"), Control).Text = "3"
                        CType(Field(item, "chkMaintainBatch"), CheckBox).Checked = True
                        CType(Field(item, "chkTrackSerialNumbers"), CheckBox).Checked = True
                        CType(Field(item, "cmbUnit2"), Control).Text = "Box"
                        Dim unitLabel As String = Nothing
                        ' A quantity of 3 with batches, serial tracking and a second unit set
                        ' makes the Tab handler open three dialogs in turn. The extra-units label
                        ' is read before that dialog closes.
                        Dim opened = DialogsOpenedBy(item, "txtQuantity_ProcessTabKey", New Object() {True}, Sub(d) If d.GetType().Name = "frmOpeningBalanceOfExtraUnits" Then unitLabel = CType(Field(d, "lblUnit2"), Control).Text)
                        Assert.Equal(New String() {"frmItemAllocation", "frmSerialNo", "frmOpeningBalanceOfExtraUnits"}, opened.ToArray())
                        Assert.Equal("Box", unitLabel)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SerialNumbersAreAutoGeneratedIntoTheGrid()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtQuantity"), Control).Text = "3"
                        CType(Field(item, "chkTrackSerialNumbers"), CheckBox).Checked = True
                        Dim numbers As New List(Of String)
                        DialogsOpenedBy(item, "ShowSerialNoDetails", New Object() {},
                                        Sub(serial)
                                            ' The serial dialog opens with one grid row for each
                                            ' unit of the quantity, so 3 rows here.
                                            Assert.Equal(3, CType(Field(serial, "grd"), GridExtensions.DataEntryGrid).RowCount)
                                            ' A nested call with its own timer handles the
                                            ' auto-generate dialog while the outer timer is
                                            ' stopped.
                                            Dim gen = DialogsOpenedBy(serial, "AutoGenerateSerialNumbersMenuItem_Click", New Object() {Nothing, EventArgs.Empty},
                                                                      Sub(auto)
                                                                          Assert.Equal("3", CType(Field(auto, "txtCount"), Control).Text)
                                                                          ' The count comes from the quantity. Starting at
                                                                          ' SN008 with a count of 3 gives SN008, SN009 and
                                                                          ' SN010; the numeric suffix keeps its three digits.
                                                                          CType(Field(auto, "txtSerialNumber"), Control).Text = "SN008"
                                                                      End Sub)
                                            Assert.Equal(New String() {"frmAutoGenerateSerialNumber"}, gen.ToArray())
                                            Dim grd As GridExtensions.DataEntryGrid = CType(Field(serial, "grd"), GridExtensions.DataEntryGrid)
                                            ' Reads rows 1 to 3 of column 2 while the serial
                                            ' dialog is still open.
                                            For r As Integer = 1 To 3 : numbers.Add(grd(r, 2).Text) : Next
                                        End Sub)
                        Assert.Equal(New String() {"SN008", "SN009", "SN010"}, numbers.ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub StockItemScreenAltersAndDeletesTheSavedItem()
        WithNewItem(Sub(item)
                        Dim press = Sub(k As Keys) item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, k})
                        Dim rows As Func(Of String, Integer) = Function(d) db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Brass Nut' AND Description = '" & d & "'").Rows.Count
                        CType(Field(item, "txtName"), Control).Text = "Brass Nut"
                        CType(Field(item, "txtDesc"), Control).Text = "M6"
                        press(Keys.Control Or Keys.A)
                        CType(Field(item, "txtDesc"), Control).Text = "M8"
                        ' The second save must alter the same item, so the M6 row disappears and a
                        ' single M8 row remains.
                        press(Keys.Control Or Keys.A)
                        Assert.Equal(0, rows("M6"))
                        Assert.Equal(1, rows("M8"))
                        ' Answers the modal delete questions Yes, as in the master tests; the
                        ' timer is disposed in Finally even if Press throws.
                        Dim t As New Timer With {.Interval = 100}
                        AddHandler t.Tick, Sub()
                                               Dim q As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                               If q IsNot Nothing Then q.DialogResult = DialogResult.Yes
                                           End Sub
                        t.Start()
                        Try
                            press(Keys.Alt Or Keys.D)
                        Finally
                            t.Dispose()
                        End Try
                        Assert.Equal(0, rows("M8"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub OpeningBalanceIsSavedWithTheItem()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Brass Wire"
                        CType(Field(item, "txtQuantity"), Control).Text = "12"
                        CType(Field(item, "txtOpRate"), Control).Text = "2.5"
                        CType(Field(item, "txtRateValue"), Control).Text = "30"
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        Dim row As DataRow = db.Query("HomeCo", "SELECT Openingbalance, Openingrate, Openingvalue FROM tblStockItem WHERE Name = 'Brass Wire'").Rows(0)
                        ' Values are compared as Decimal. The entered figures agree with each
                        ' other: 12 at 2.5 is 30.
                        Assert.Equal(New Decimal() {12D, 2.5D, 30D}, row.ItemArray.Select(Function(v) CDec(v)).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub SavedItemOpensForAlteringAndItsChangesAreSaved()
        WithNewItem(Sub(item)
                        Dim press = Sub(f As Form, k As Keys) f.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(f, New Object() {New Message, k})
                        CType(Field(item, "txtName"), Control).Text = "Zinc Sheet"
                        CType(Field(item, "txtRemarks"), Control).Text = "thin"
                        press(item, Keys.Control Or Keys.A)
                        ' Closed first, so the alter call opens a fresh screen and Single finds
                        ' only that one.
                        item.Close()
                        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Zinc Sheet'").Rows(0)(0))
                        ' Opens in alter mode for the saved ID, which loads the stored record into
                        ' the screen.
                        Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Inventory.StockItems, eSaveModeType.Alter, id)
                        Dim again As Form = MDIMain.DefInstance.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
                        Assert.Equal("thin", CType(Field(again, "txtRemarks"), Control).Text)
                        CType(Field(again, "txtRemarks"), Control).Text = "thick"
                        press(again, Keys.Control Or Keys.A)
                        ' Single proves the alter updated the same record and did not insert
                        ' another. The numeric ID is converted to Integer so that it compares
                        ' equal to id, while strings are kept as they are.
                        Assert.Equal(New Object() {id, "thick"}, db.Query("HomeCo", "SELECT ID, Remarks FROM tblStockItem WHERE Name = 'Zinc Sheet'").Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(v) If(TypeOf v Is String, v, CObj(CInt(v)))).ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub ItemOptionsAreSavedAndShownWhenTheItemIsOpenedAgain()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Lead Pipe"
                        CType(Field(item, "chkSetStdRate"), CheckBox).Checked = True
                        CType(Field(item, "chkTrackSerialNumbers"), CheckBox).Checked = True
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Dim row As DataRow = db.Query("HomeCo", "SELECT ID, Isstandardrates, TrackSerialNumbers, Maintainbatches FROM tblStockItem WHERE Name = 'Lead Pipe'").Rows(0)
                        ' Skip(1) drops the ID. The flags are, in order: standard rates, serial
                        ' tracking and batches.
                        Assert.Equal(New Boolean() {True, True, False}, row.ItemArray.Skip(1).Select(Function(v) CBool(v)).ToArray())
                        Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Inventory.StockItems, eSaveModeType.Alter, CInt(row(0)))
                        Dim again As Form = MDIMain.DefInstance.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
                        ' Reopening in alter mode must restore the saved options to their check
                        ' boxes.
                        Assert.True(CType(Field(again, "chkSetStdRate"), CheckBox).Checked)
                        Assert.False(CType(Field(again, "chkMaintainBatch"), CheckBox).Checked)
                    End Sub)
    End Sub
End Class
