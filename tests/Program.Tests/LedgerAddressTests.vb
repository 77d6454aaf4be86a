''' <summary>A ledger's address book (013 frmAddress), opened from the ledger screen.</summary>
Partial Public Class LedgerScreenTests

    ''' <summary>Fills an address (name, city, India) in the address dialog that Alt+C in a ledger's address box opens (ShowAddress), saves it and returns the city the dialog's card showed.</summary>
    Private Shared Function AddAddress(ByVal ledger As Form, ByVal name As String, ByVal city As String) As String
        ' The card text and the saved flag are set inside the dialog callbacks and read once
        ' Answering returns.
        Dim card As String = Nothing
        Dim saved As Boolean
        Dim done As Boolean
        Answering(Sub(box)
                      ' Any other modal form, such as a question raised by the save, is answered
                      ' with OK.
                      If box.GetType().Name <> "frmAddress" Then box.DialogResult = DialogResult.OK : Return
                      ' The done flag fills in the address dialog only once, because later ticks
                      ' still find it open while the posted save runs.
                      If done Then Return
                      done = True
                      box.Controls.Find("txtAddressName", True)(0).Text = name
                      box.Controls.Find("txtCity", True)(0).Text = city
                      box.Controls.Find("txtCountry", True)(0).Text = "India"
                      ' The card label is read after the city is typed, so the returned text is
                      ' the city as the dialog's card shows it.
                      card = box.Controls.Find("lblCardCity", True)(0).Text
                      ' Saved after the tick, so the save's own question is answered by the next ticks.
                      box.BeginInvoke(New Action(Sub()
                                                     Try
                                                         saved = CType(box, BELMEVEL.IDataEntry).Save()
                                                     Finally
                                                         ' Closing in Finally lets ShowAddress return even if
                                                         ' Save throws.
                                                         box.Close()
                                                     End Try
                                                 End Sub))
                  End Sub, Sub() ledger.GetType().GetMethod("ShowAddress").Invoke(ledger, New Object() {Type.Missing, Type.Missing}))
        ' Save returns a Boolean; a False result fails here, before the caller reads the card.
        Assert.True(saved)
        Return card
    End Function

    <Fact>
    Public Sub AddressAcceptedOnTheAddressDialogIsStoredUnderTheLedgerAndShownAgain()
        Dim id As Integer
        Dim card As String = Nothing
        OnLedgerScreen(Sub(ledger)
                           id = SaveNewLedger(ledger, "Iyer Stores")
                           card = AddAddress(ledger, "Head Office", "Chennai")
                       End Sub)
        Assert.Equal("Chennai", card)
        ' Rows(0) requires at least one address stored under the new ledger's ID.
        Dim row As DataRow = db.Query("HomeCo", "SELECT AddressName, City, Country FROM LedgerAddressDetail WHERE LedgerID = " & id).Rows(0)
        Assert.Equal({"Head Office", "Chennai", "India"}, {CStr(row(0)), CStr(row(1)), CStr(row(2))})
        OnLedgerScreen(Sub(ledger)
                           ' Setting SelectedValue to the ID loads that ledger, whose stored
                           ' address must come back in the statement address box.
                           CType(Find(ledger, "cmbUnderView"), ComboBox).SelectedValue = id
                           Assert.Equal("Head Office", ledger.Controls.Find("cboStatementAddress", True)(0).Text)
                           ' A new ledger (Alt+C) shows none of the picked ledger's addresses.
                           Press(ledger, Keys.Alt Or Keys.C)
                           Assert.Equal({"", "", ""}, {"cboBillingAddress", "cboShippingAddress", "cboStatementAddress"}.Select(Function(b) ledger.Controls.Find(b, True)(0).Text).ToArray())
                       End Sub)
    End Sub

    <Fact>
    Public Sub AddressAddedWhileMakingALedgerIsTheLedgersOnceSaved()
        Dim id As Integer
        Dim shown As String = Nothing
        OnLedgerScreen(Sub(ledger)
                           Press(ledger, Keys.Alt Or Keys.C)
                           Find(ledger, "txtName").Text = "Gamma Stores"
                           CType(Find(ledger, "cmbGroups"), ComboBox).SelectedIndex = 0
                           ' The address is added while the ledger is still unsaved, with no ID
                           ' yet.
                           AddAddress(ledger, "Godown", "Mysore")
                           ' After Ctrl+A, the address must be stored under the ID the ledger
                           ' received, and still be shown in the statement address box.
                           Press(ledger, Keys.Control Or Keys.A)
                           shown = ledger.Controls.Find("cboStatementAddress", True)(0).Text
                       End Sub)
        id = CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Gamma Stores'").Rows(0)(0))
        Assert.Equal("Godown", CStr(db.Query("HomeCo", "SELECT AddressName FROM LedgerAddressDetail WHERE LedgerID = " & id).Rows(0)(0)))
        Assert.Equal("Godown", shown)
    End Sub
End Class
