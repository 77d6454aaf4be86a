''' <summary>The stock item screen's opening balance (013 frmStkItem): the value follows quantity x rate when either box is left, and on a save from inside a box.</summary>
Partial Public Class StockItemDialogsTests

    <Fact>
    Public Sub OpeningValueIsQuantityTimesRateAndIsStored()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Brass Rod"
                        CType(Field(item, "txtQuantity"), Control).Text = "5"
                        CType(Field(item, "txtOpRate"), Control).Text = "80"
                        ' Calling the rate box's Validating handler acts as leaving that box:
                        ' quantity 5 times rate 80 puts 400 in the value box.
                        item.GetType().GetMethod("txtOpRate_Validating", Flags).Invoke(item, New Object() {Nothing, New System.ComponentModel.CancelEventArgs()})
                        Assert.Equal("400", CType(Field(item, "txtRateValue"), Control).Text)
                        CType(Field(item, "txtQuantity"), Control).Text = "6"
                        ' Raising OnValidating on the quantity box itself shows that leaving the
                        ' quantity box also recomputes, now 6 x 80 = 480.
                        PayrollMoreTests.Raise(CType(Field(item, "txtQuantity"), Control), "OnValidating", New System.ComponentModel.CancelEventArgs())
                        Assert.Equal("480", CType(Field(item, "txtRateValue"), Control).Text)
                        ' Ctrl+A saves, and Openingvalue must hold the recomputed 480, not the
                        ' earlier 400.
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Assert.Equal(480D, CDec(db.Query("HomeCo", "SELECT Openingvalue FROM tblStockItem WHERE Name = 'Brass Rod'").Rows(0)(0)))
                    End Sub)
    End Sub

    <Fact>
    Public Sub OpeningValueSavedFromInsideTheBoxesIsQuantityTimesRate()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Steel Chair"
                        CType(Field(item, "txtQuantity"), Control).Text = "6"
                        CType(Field(item, "txtOpRate"), Control).Text = "80"
                        ' No Validating runs here, so nothing has filled the value box before
                        ' Ctrl+A; the save must still arrive at 6 x 80 = 480 by itself.
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Assert.Equal(480D, CDec(db.Query("HomeCo", "SELECT Openingvalue FROM tblStockItem WHERE Name = 'Steel Chair'").Rows(0)(0)))
                    End Sub)
    End Sub
End Class
