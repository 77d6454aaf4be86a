''' <summary>The stock item screen's options (013 frmStkItem): what their dialogs take is stored with the item and shown again.</summary>
Partial Public Class StockItemDialogsTests

    ''' <summary>Tabs off the opening quantity of item, handing each dialog that opens to onDialog and pressing its OK.</summary>
    Private Shared Sub TabOffOpeningQuantity(ByVal item As Form, ByVal onDialog As Action(Of Form))
        ' Passes True to the form's non-public txtQuantity_ProcessTabKey; every dialog that call
        ' opens goes to onDialog first, so the caller's entries are in the grid before OK is
        ' pressed. A caller that only reads the grid still has OK pressed for it.
        DialogsOpenedBy(item, "txtQuantity_ProcessTabKey", New Object() {True}, Sub(d)
                                                                                   onDialog(d)
                                                                                   CType(Field(d, "ButtonOK"), Button).PerformClick()
                                                                               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningBatchesAndSerialNumbersAreStoredAndShownAgain()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Copper Coil"
                        CType(Field(item, "txtQuantity"), Control).Text = "3"
                        CType(Field(item, "txtOpRate"), Control).Text = "10"
                        ' With both batches and serial numbers ticked on quantity 3 at rate 10,
                        ' leaving the quantity box opens two different dialogs, which the branch
                        ' below tells apart by form type name.
                        CType(Field(item, "chkMaintainBatch"), CheckBox).Checked = True
                        CType(Field(item, "chkTrackSerialNumbers"), CheckBox).Checked = True
                        TabOffOpeningQuantity(item, Sub(d)
                                                        Dim g As GridExtensions.DataEntryGrid = CType(Field(d, "grd"), GridExtensions.DataEntryGrid)
                                                        ' Row 0 of the allocation grid is its heading row,
                                                        ' whose column 2 must read Batch; rows 1 and 2 then
                                                        ' take batches of quantity 2 and 1, together the
                                                        ' opening quantity of 3.
                                                        If d.GetType().Name = "frmItemAllocation" Then
                                                            Assert.Equal("Batch", g(0, 2).Text)
                                                            g(1, 2).Text = "B1" : g(1, 6).Text = "2"
                                                            ' B2 gets a value of 12 in column 8 while B1 leaves
                                                            ' it blank; the stored rows show B1 valued at its
                                                            ' quantity times the item's rate, 2 x 10 = 20, and
                                                            ' B2 keeping the 12 typed in.
                                                            g(2, 2).Text = "B2" : g(2, 6).Text = "1" : g(2, 8).Text = "12"
                                                        Else
                                                            ' Any other dialog is taken to be the serial number
                                                            ' dialog: one serial name in column 2 for each of
                                                            ' rows 1 to 3, matching the opening quantity of 3.
                                                            For r As Integer = 1 To 3 : g(r, 2).Text = "CC-" & r : Next
                                                        End If
                                                    End Sub)
                        ' Ctrl+A saves the new item; its ID is then looked up by name to read the
                        ' tables that hold its options.
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Copper Coil'").Rows(0)(0))
                        ' Each allocation row becomes Batch/GodownID/OpeningBalance/OpeningValue,
                        ' strings kept as they are and numbers printed with at most two decimals,
                        ' so 2.00 prints as 2 and 20.00 as 20; ORDER BY Batch puts B1 first.
                        Dim stored = db.Query("HomeCo", "SELECT Batch, GodownID, OpeningBalance, OpeningValue FROM StockItemBatchAllocation WHERE StockItemID = " & id & " ORDER BY Batch").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("/", r.ItemArray.Select(Function(v) If(TypeOf v Is String, v, CDec(v).ToString("0.##"))))).ToArray()
                        Assert.Equal(New String() {"B1/0/2/20", "B2/0/1/12"}, stored)
                        ' Serials are reached through the allocation rows they belong to, so every
                        ' serial of every batch of this item comes back, sorted by name.
                        Dim serials = db.Query("HomeCo", "SELECT s.Name FROM BatchSerialNumbers s JOIN StockItemBatchAllocation b ON b.ID = s.StockItemBatchAllocationID WHERE b.StockItemID = " & id & " ORDER BY s.Name").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
                        Assert.Equal(New String() {"CC-1", "CC-2", "CC-3"}, serials)
                        ' Reopens the saved item in Alter mode; Single fails the test unless
                        ' exactly one stock item window is open at that point.
                        Call New BELMEVEL.Masters.MasterFactory().Show(BELMEVEL.WID.Masters.Inventory.StockItems, BELMEVEL.eSaveModeType.Alter, id)
                        Dim again As Form = BELMEVEL.UI.MDIMain.DefInstance.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
                        Dim shown As New List(Of String)
                        ' Only rows 1 and 2 of each reopened dialog are read, so CC-3 is not
                        ' rechecked; the expected order B1, B2, CC-1, CC-2 also requires the batch
                        ' dialog to open before the serial one.
                        TabOffOpeningQuantity(again, Sub(d)
                                                         Dim g As GridExtensions.DataEntryGrid = CType(Field(d, "grd"), GridExtensions.DataEntryGrid)
                                                         For r As Integer = 1 To 2 : shown.Add(g(r, 2).Text) : Next
                                                     End Sub)
                        Assert.Equal(New String() {"B1", "B2", "CC-1", "CC-2"}, shown.ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub DefaultLedgersAreStoredAndShownAgain()
        ' Two new ledgers under different parents; read back sorted by name descending, ledgers(0)
        ' is Tin Sales and ledgers(1) is Tin Purchases.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Tin Sales', 230)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Tin Purchases', 270)")
        Dim ledgers = db.Query("HomeCo", "SELECT ID, Name FROM LEDGER WHERE Name LIKE 'Tin %' ORDER BY Name DESC").Rows.Cast(Of DataRow)().ToArray()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Tin Plate"
                        Dim tick As CheckBox = CType(Field(item, "chkSpecifyDefaultLedgers"), CheckBox)
                        ' The tick is set by hand because invoking the click handler through
                        ' reflection does not change the box's Checked state.
                        tick.Checked = True
                        ' In the dialog, row 4 of grd takes Tin Sales with 100 in column 6, and
                        ' row 4 of grd1 takes Tin Purchases with no percentage typed.
                        DialogsOpenedBy(item, "chkSpecifyDefaultLedgers_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                             CType(Field(d, "grd"), GridExtensions.DataEntryGrid)(4, 4).Text = CStr(ledgers(0)("Name"))
                                                                                                                             CType(Field(d, "grd"), GridExtensions.DataEntryGrid)(4, 6).Text = "100"
                                                                                                                             CType(Field(d, "grd1"), GridExtensions.DataEntryGrid)(4, 4).Text = CStr(ledgers(1)("Name"))
                                                                                                                             CType(Field(d, "ButtonOK"), Button).PerformClick()
                                                                                                                         End Sub)
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Tin Plate'").Rows(0)(0))
                        ' Each stored row prints as ListType/LedgerID/Percentage with no decimals;
                        ' ordered by ListType, the grd entry must come back as type 2 with 100 and
                        ' the grd1 entry as type 3 with 0, the blank percentage stored as zero.
                        Dim stored = db.Query("HomeCo", "SELECT ListType, LedgerID, Percentage FROM StockItemDefaultLedgerList WHERE StockItemID = " & id & " ORDER BY ListType").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("/", r.ItemArray.Select(Function(v) CDec(v).ToString("0")))).ToArray()
                        Assert.Equal(New String() {"2/" & ledgers(0)("ID") & "/100", "3/" & ledgers(1)("ID") & "/0"}, stored)
                        Call New BELMEVEL.Masters.MasterFactory().Show(BELMEVEL.WID.Masters.Inventory.StockItems, BELMEVEL.eSaveModeType.Alter, id)
                        Dim again As Form = BELMEVEL.UI.MDIMain.DefInstance.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
                        Dim shown As New List(Of String)
                        ' The reopened dialog is only read, never confirmed, and must show each
                        ' ledger name in the same cell it was typed into.
                        DialogsOpenedBy(again, "chkSpecifyDefaultLedgers_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                              shown.Add(CType(Field(d, "grd"), GridExtensions.DataEntryGrid)(4, 4).Text)
                                                                                                                              shown.Add(CType(Field(d, "grd1"), GridExtensions.DataEntryGrid)(4, 4).Text)
                                                                                                                          End Sub)
                        Assert.Equal(New String() {CStr(ledgers(0)("Name")), CStr(ledgers(1)("Name"))}, shown.ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub StandardRatesAreStoredAndShownAgain()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Zinc Bar"
                        CType(Field(item, "chkSetStdRate"), CheckBox).Checked = True
                        DialogsOpenedBy(item, "chkSetStdRate_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                  ' Row 3, column 5 takes 40 in grd and 55.5 in grd1;
                                                                                                                  ' the stored row must pair them as PurchaseRate 40
                                                                                                                  ' and SellingRate 55.5, in that order.
                                                                                                                  CType(Field(d, "grd"), GridExtensions.DataEntryGrid)(3, 5).Text = "40"
                                                                                                                  CType(Field(d, "grd1"), GridExtensions.DataEntryGrid)(3, 5).Text = "55.5"
                                                                                                                  CType(Field(d, "ButtonOK"), Button).PerformClick()
                                                                                                              End Sub)
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Zinc Bar'").Rows(0)(0))
                        ' The rates row is found by ItemCode equal to the new item's ID; Rows(0)
                        ' throws if the save wrote no such row.
                        Dim stored As DataRow = db.Query("HomeCo", "SELECT PurchaseRate, SellingRate FROM belmeVelMst_Stock WHERE ItemCode = " & id).Rows(0)
                        Assert.Equal(New Decimal() {40D, 55.5D}, stored.ItemArray.Select(Function(v) CDec(v)).ToArray())
                        Call New BELMEVEL.Masters.MasterFactory().Show(BELMEVEL.WID.Masters.Inventory.StockItems, BELMEVEL.eSaveModeType.Alter, id)
                        Dim again As Form = BELMEVEL.UI.MDIMain.DefInstance.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
                        Dim shown As New List(Of String)
                        DialogsOpenedBy(again, "chkSetStdRate_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                   shown.Add(CType(Field(d, "grd"), GridExtensions.DataEntryGrid)(3, 5).Text)
                                                                                                                   shown.Add(CType(Field(d, "grd1"), GridExtensions.DataEntryGrid)(3, 5).Text)
                                                                                                               End Sub)
                        ' The comparison is on display text: the reopened grids show 40 as 40.00
                        ' and 55.5 as 55.50, two decimals each.
                        Assert.Equal(New String() {"40.00", "55.50"}, shown.ToArray())
                    End Sub)
    End Sub

    <Fact>
    Public Sub BillOfMaterialsIsOfferedByTheCompanyAndItsComponentsAreStoredAndShownAgain()
        ' Seeds two component items and switches the company's bill of materials feature on; the
        ' Finally block switches it off again even when an assertion fails, so later tests see it
        ' off.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Axle Pin')", "INSERT INTO tblStockItem (Name) VALUES ('Axle Nut')", "UPDATE CompanyFeatures SET AllowComponentListDetailsBillOfMaterials = 1")
        Try
            WithCompany(Sub() WithNewItem(Sub(item)
                                              ' press sends a key combination to any form through
                                              ' its non-public ProcessCmdKey.
                                              Dim press = Sub(f As Form, k As Keys) f.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(f, New Object() {New Message, k})
                                              CType(Field(item, "txtName"), Control).Text = "Axle"
                                              Dim tick As CheckBox = CType(Field(item, "chkBoM"), CheckBox)
                                              ' The option must be enabled once the feature is on,
                                              ' before it is ticked and its dialog opened.
                                              Assert.True(tick.Enabled)
                                              tick.Checked = True
                                              DialogsOpenedBy(item, "chkBoM_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                                 Dim g As GridExtensions.DataEntryGrid = CType(Field(d, "grd"), GridExtensions.DataEntryGrid)
                                                                                                                                 ' Rows 3 and 4 take an item name in column 4 and a
                                                                                                                                 ' quantity in column 6; column 5 is never typed
                                                                                                                                 ' into, yet the stored godown is 0 and the reopened
                                                                                                                                 ' grid shows Main Location there.
                                                                                                                                 g(3, 4).Text = "Axle Pin" : g(3, 6).Text = "2"
                                                                                                                                 g(4, 4).Text = "Axle Nut" : g(4, 6).Text = "4"
                                                                                                                                 CType(Field(d, "ButtonOK"), Button).PerformClick()
                                                                                                                             End Sub)
                                              press(item, Keys.Control Or Keys.A)
                                              item.Close()
                                              Dim id As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Axle'").Rows(0)(0))
                                              ' Each component prints as name/godown/quantity,
                                              ' ordered by ActualQty, so Axle Pin with 2 comes
                                              ' before Axle Nut with 4.
                                              Dim stored = db.Query("HomeCo", "SELECT i.Name, c.GodownID, c.ActualQty FROM StockItemComponentList c JOIN tblStockItem i ON i.ID = c.ItemID WHERE c.StockItemID = " & id & " ORDER BY c.ActualQty").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "/" & CInt(r(1)) & "/" & CDec(r(2))).ToArray()
                                              Assert.Equal(New String() {"Axle Pin/0/2", "Axle Nut/0/4"}, stored)
                                              Call New BELMEVEL.Masters.MasterFactory().Show(BELMEVEL.WID.Masters.Inventory.StockItems, BELMEVEL.eSaveModeType.Alter, id)
                                              Dim again As Form = BELMEVEL.UI.MDIMain.DefInstance.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
                                              Dim shown As New List(Of String)
                                              DialogsOpenedBy(again, "chkBoM_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                                  Dim g As GridExtensions.DataEntryGrid = CType(Field(d, "grd"), GridExtensions.DataEntryGrid)
                                                                                                                                  ' Columns 4, 5 and 6 of rows 3 and 4 are joined with
                                                                                                                                  ' spaces into one string per component.
                                                                                                                                  For r As Integer = 3 To 4 : shown.Add(g(r, 4).Text & " " & g(r, 5).Text & " " & g(r, 6).Text) : Next
                                                                                                                              End Sub)
                                              Assert.Equal(New String() {"Axle Pin Main Location 2", "Axle Nut Main Location 4"}, shown.ToArray())
                                          End Sub))
        Finally
            db.Execute("HomeCo", "UPDATE CompanyFeatures SET AllowComponentListDetailsBillOfMaterials = 0")
        End Try
    End Sub

    <Fact>
    Public Sub OpeningBalanceFieldsAreInTheGeneralPagesVisibleArea()
        WithNewItem(Sub(item)
                        ' DoEvents lets the newly opened form process its pending layout and paint
                        ' messages before any position is measured.
                        Application.DoEvents()
                        Dim page As Control = CType(Field(item, "pageGeneral"), Control)
                        For Each name As String In {"txtQuantity", "txtOpRate", "txtRateValue"}
                            Dim box As Control = CType(Field(item, name), Control)
                            ' The box's top-left corner is mapped to screen coordinates and back
                            ' into the page's client space, so any panels or group boxes between
                            ' box and page are accounted for.
                            Dim at As Drawing.Point = page.PointToClient(box.PointToScreen(Drawing.Point.Empty))
                            ' The bottom and right edges must fall between 1 and the page's client
                            ' height and width; a box at Y 300 and 20 high on a page 310 high
                            ' fails because 320 exceeds 310.
                            Assert.InRange(at.Y + box.Height, 1, page.ClientSize.Height)
                            Assert.InRange(at.X + box.Width, 1, page.ClientSize.Width)
                            ' The box must also lie wholly inside its own parent's client area, so
                            ' a box clipped by an inner container fails even if it lies within the
                            ' page.
                            Assert.True(box.Parent.ClientRectangle.Contains(New Drawing.Rectangle(box.Location, box.Size)), name)
                        Next
                    End Sub)
    End Sub
End Class
