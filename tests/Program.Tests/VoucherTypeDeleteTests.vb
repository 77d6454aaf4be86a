' Checks that a voucher type created and then deleted on the voucher type master also leaves
' tmpVchType, the table the voucher type lists read.
Imports BELMEVEL

''' <summary>A voucher type deleted on the voucher type screen (013 frmVoucherType) as the voucher type lists see it.</summary>
<Collection("Company")>
Public Class VoucherTypeDeleteTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub DeletedVoucherTypeLeavesTheVoucherTypeLists()
        ' A function, so the count is queried again after the save and again after the delete.
        Dim listed As Func(Of Integer) = Function() db.Query("HomeCo", "SELECT Type_ID FROM tmpVchType WHERE Name = 'Gone Journal'").Rows.Count
        OnMaster(WID.Masters.Accounts.VoucherTypes,
            Sub(f)
                ' Alt+C starts a new type and Ctrl+A saves it; PressYes below answers the delete
                ' prompt.
                Press(f, Keys.Alt Or Keys.C)
                Field(f, "txtName").Text = "Gone Journal"
                Press(f, Keys.Control Or Keys.A)
                Assert.Equal(1, listed())
                PressYes(f, Keys.Alt Or Keys.D)
            End Sub)
        Assert.Equal(0, listed())
    End Sub
End Class
