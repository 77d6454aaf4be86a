''' <summary>The stock item's default ledgers dialog (013 frmDefaultLedgers): the ledger cell drops down the company's ledgers.</summary>
Partial Public Class StockItemDialogsTests

    <Fact>
    Public Sub DefaultLedgerCellListsTheCompanysLedgers()
        ' Adds a ledger that the drop-down must offer.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Oak Sales', 230)")
        Dim offered As New List(Of String)
        WithNewItem(Sub(item)
                        ' The box is checked before its click handler is invoked; that handler
                        ' then opens the default ledgers dialog, which the timer hands to the
                        ' callback below.
                        CType(Field(item, "chkSpecifyDefaultLedgers"), CheckBox).Checked = True
                        DialogsOpenedBy(item, "chkSpecifyDefaultLedgers_Click", New Object() {Nothing, EventArgs.Empty}, Sub(d)
                                                                                                                             Dim g As GridExtensions.DataEntryGrid = CType(Field(d, "grd"), GridExtensions.DataEntryGrid)
                                                                                                                             ' Moves to the ledger cell and starts editing, so
                                                                                                                             ' the combo box renderer fills its list.
                                                                                                                             g.CurrentCell.MoveTo(4, 4)
                                                                                                                             g.CurrentCell.StartEdit()
                                                                                                                             Dim list As ListBox = CType(g.CellRenderers("ComboBox"), Syncfusion.Windows.Forms.Grid.GridCellComboBoxCellRenderer).ComboBoxControl
                                                                                                                             ' The list is read only while it is shown. Otherwise
                                                                                                                             ' offered stays empty and the assertion below fails.
                                                                                                                             If list.Visible Then offered.AddRange(list.Items.Cast(Of String)())
                                                                                                                         End Sub)
                    End Sub)
        ' Checked after the dialog has closed, using the items captured inside the callback.
        Assert.Contains("Oak Sales", offered)
    End Sub
End Class
