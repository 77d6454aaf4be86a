''' <summary>Additional Cost of Purchase (012 frmAdditionalCostOfPurchase, Alt+T) lists the company's projects and stock categories.</summary>
<Collection("Company")>
Public Class AdditionalCostListsTests
    ''' <summary>
    ''' The one CompanyDatabaseFixture that xUnit shares across the "Company" collection, so rows
    ''' written here go into the same HomeCo the other classes use.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ItsProjectAndAppropriateByListsHoldTheProjectsAndStockCategories()
        ' The rows go in before the window opens, so they can only reach the lists if the window
        ' reads them when it fills them.
        db.Execute("HomeCo", "INSERT INTO Project (Name) VALUES ('Canal Works')", "INSERT INTO tblStockCategory (Name) VALUES ('Packing Goods')")
        ScreenDriving.WithMain(Sub(main)
                                   Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Additional Cost of Purchase")
                                   ' Finds the combo anywhere under the form by name (Single fails
                                   ' on none or several) and returns each item's display text as
                                   ' GetItemText gives it, which also covers data-bound items.
                                   Dim texts = Function(name As String) As String()
                                                   Dim combo As ComboBox = CType(f.Controls.Find(name, True).Single(), ComboBox)
                                                   Return combo.Items.Cast(Of Object)().Select(Function(i) combo.GetItemText(i)).ToArray()
                                               End Function
                                   Assert.Contains("Canal Works", texts("cboProject"))
                                   Assert.Contains("Packing Goods", texts("cboAppropriateBy"))
                               End Sub)
    End Sub
End Class
