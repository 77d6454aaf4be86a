''' <summary>A new item on the stock item screen (013 frmStkItem): Alt+C.</summary>
Partial Public Class StockItemDialogsTests

    <Fact>
    Public Sub NewItemStartsWithItsOptionsUnticked()
        WithNewItem(Sub(item)
                        ' All four option boxes are ticked first, so the check after Alt+C shows
                        ' the new entry clears each one rather than finding it unticked already.
                        For Each name As String In {"chkMaintainBatch", "chkSetStdRate", "chkSpecifyDefaultLedgers", "chkTrackSerialNumbers"}
                            CType(Field(item, name), CheckBox).Checked = True
                        Next
                        item.GetType().GetMethod("ProcessCmdKey", Flags).Invoke(item, New Object() {New Message, Keys.Alt Or Keys.C})
                        For Each name As String In {"chkMaintainBatch", "chkSetStdRate", "chkSpecifyDefaultLedgers", "chkTrackSerialNumbers"}
                            ' The box name is the assertion message, so a failure names the box
                            ' that stayed ticked.
                            Assert.False(CType(Field(item, name), CheckBox).Checked, name)
                        Next
                    End Sub)
    End Sub
End Class
