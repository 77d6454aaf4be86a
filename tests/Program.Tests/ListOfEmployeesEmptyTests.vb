''' <summary>Tools > Payroll > List of Employees in a new company with no employee yet (NoStaffCo).</summary>
<Collection("Company")>
Public Class ListOfEmployeesEmptyTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheListOfEmployeesOpensEmptyWithNoEmployee()
        ' A fresh company database is created so that no employee exists in it.
        db.CreateCompanyDatabase("NoStaffCo")
        Dim list As DataTable = Nothing
        ScreenDriving.WithCompany(Sub() PayrollGalleryTests.InMain(Sub(main)
                                                                      Dim f As Form = PayrollGalleryTests.OpenFromGallery(main, "List of Employees")
                                                                      ' CType throws if the grid's DataSource is not a
                                                                      ' DataTable. The table is kept so its rows can be
                                                                      ' counted after the windows are closed.
                                                                      list = CType(CType(Field(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                                                                  End Sub), "NoStaffCo")
        Assert.Equal(0, list.Rows.Count)
    End Sub
End Class
