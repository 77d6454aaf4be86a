''' <summary>The stock item screen's opening balance (013 frmStkItem): a quantity changed after the rate gives quantity x rate when its box is left.</summary>
Partial Public Class StockItemDialogsTests

    <Fact>
    Public Sub OpeningValueFollowsAQuantityChangedAfterTheRate()
        WithNewItem(Sub(item)
                        CType(Field(item, "txtName"), Control).Text = "Brass Tap"
                        For Each box As String() In {New String() {"txtQuantity", "10"}, New String() {"txtOpRate", "25"}, New String() {"txtQuantity", "12"}}
                            CType(Field(item, box(0)), Control).Text = box(1)
                            PayrollMoreTests.Raise(CType(Field(item, box(0)), Control), "OnValidating", New System.ComponentModel.CancelEventArgs())
                        Next
                        Assert.Equal("300", CType(Field(item, "txtRateValue"), Control).Text)
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
                        item.Close()
                        Assert.Equal(300D, CDec(db.Query("HomeCo", "SELECT Openingvalue FROM tblStockItem WHERE Name = 'Brass Tap'").Rows(0)(0)))
                    End Sub)
    End Sub
End Class
