''' <summary>A ledger's address book (013 frmAddress), opened from the ledger screen.</summary>
Partial Public Class LedgerScreenTests

    <Fact>
    Public Sub AddressAcceptedOnTheAddressDialogIsStoredUnderTheLedgerAndShownAgain()
        Dim id As Integer
        Dim card As String = Nothing
        Dim saved As Boolean
        OnLedgerScreen(Sub(ledger)
                           id = SaveNewLedger(ledger, "Iyer Stores")
                           Dim done As Boolean
                           Answering(Sub(box)
                                         If box.GetType().Name <> "frmAddress" Then box.DialogResult = DialogResult.OK : Return
                                         If done Then Return
                                         done = True
                                         box.Controls.Find("txtAddressName", True)(0).Text = "Head Office"
                                         box.Controls.Find("txtCity", True)(0).Text = "Chennai"
                                         box.Controls.Find("txtCountry", True)(0).Text = "India"
                                         card = box.Controls.Find("lblCardCity", True)(0).Text
                                         ' Saved after the tick, so the save's own question is answered by the next ticks.
                                         box.BeginInvoke(New Action(Sub()
                                                                        Try
                                                                            saved = CType(box, BELMEVEL.IDataEntry).Save()
                                                                        Finally
                                                                            box.Close()
                                                                        End Try
                                                                    End Sub))
                                     End Sub, Sub() ledger.GetType().GetMethod("ShowAddress").Invoke(ledger, New Object() {Type.Missing, Type.Missing}))
                       End Sub)
        Assert.Equal("Chennai", card)
        Assert.True(saved)
        Dim row As DataRow = db.Query("HomeCo", "SELECT AddressName, City, Country FROM LedgerAddressDetail WHERE LedgerID = " & id).Rows(0)
        Assert.Equal({"Head Office", "Chennai", "India"}, {CStr(row(0)), CStr(row(1)), CStr(row(2))})
        OnLedgerScreen(Sub(ledger)
                           CType(Find(ledger, "cmbUnderView"), ComboBox).SelectedValue = id
                           Assert.Equal("Head Office", ledger.Controls.Find("cboStatementAddress", True)(0).Text)
                       End Sub)
    End Sub
End Class
