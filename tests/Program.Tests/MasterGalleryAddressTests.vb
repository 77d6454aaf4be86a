''' <summary>The masters gallery's "Accounts: Address" entry (013 MasterFactory), which opened nothing and ended the program.</summary>
<Collection("Company")>
Public Class MasterGalleryAddressTests

    <Fact>
    Public Sub TheAddressEntryOpensTheAddressBook()
        Dim opened As String = Nothing
        OnMaster(BELMEVEL.WID.Masters.Accounts.Address, Sub(f) opened = f.GetType().Name)
        Assert.Equal("frmAddress", opened)
    End Sub
End Class
