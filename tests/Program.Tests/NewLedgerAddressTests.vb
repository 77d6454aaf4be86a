Imports BELMEVEL

''' <summary>An address saved in the masters gallery's address book (Accounts: Address, no ledger) is not listed on a new ledger (013 frmTestLedger).</summary>
<Collection("Company")>
Public Class NewLedgerAddressTests

    <Fact>
    Public Sub ANewLedgerListsNoAddressOfTheAddressBook()
        OnMaster(WID.Masters.Accounts.Address,
            Sub(book)
                book.Controls.Find("txtAddressName", True)(0).Text = "Main Office"
                book.Controls.Find("txtCity", True)(0).Text = "Coimbatore"
                Answering(Sub(q) q.DialogResult = DialogResult.OK, Sub() Press(book, Keys.Control Or Keys.A))
            End Sub)
        OnMaster(WID.Masters.Accounts.Ledger,
            Sub(f)
                Press(f, Keys.Alt Or Keys.C)
                Dim boxes As String() = {"cboBillingAddress", "cboShippingAddress", "cboStatementAddress"}
                Assert.Equal({0, 0, 0}, boxes.Select(Function(b) CType(Field(f, b), ComboBox).Items.Count).ToArray())
            End Sub)
    End Sub
End Class
