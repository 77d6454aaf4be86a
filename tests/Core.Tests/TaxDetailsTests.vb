''' <summary>
''' P12 tax settings: the FBT and TCS details saved in a company made from the program's schema
''' script come back on load.
''' </summary>
<Collection("Database")>
Public Class TaxDetailsTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub SavedFbtAndTcsDetailsLoadBack()
        db.CreateCompanyDatabase("TaxCo")
        gCompany.Database = "TaxCo"
        Try
            Dim fbt As New FBTDetails With {.AssesseeType = "Company", .AssesseeTypeID = 2, .AssesseeCategory = "Others", .AssesseeCategoryID = 3, .IsPurchaseApplicable = True, .PanIncomeTaxNumber = "AAAPL1234C"}
            fbt.Save()
            Dim tcs As New TCSDetails With {.TaxAssessmentNumber = "PNEA12345B", .CollectorType = TCSDetails.CollectorTypeOthers, .NameOfPerson = "R. Rao"}
            tcs.Save()

            Dim loaded As New FBTDetails
            loaded.Load()
            Dim tcsLoaded As New TCSDetails
            tcsLoaded.Load()

            Assert.Equal({"Company", "2", "Others", "3", "True", "AAAPL1234C"}, {loaded.AssesseeType, CStr(loaded.AssesseeTypeID), loaded.AssesseeCategory, CStr(loaded.AssesseeCategoryID), CStr(loaded.IsPurchaseApplicable), loaded.PanIncomeTaxNumber})
            Assert.Equal({"PNEA12345B", "Others", "R. Rao"}, {tcsLoaded.TaxAssessmentNumber, tcsLoaded.CollectorType, tcsLoaded.NameOfPerson})
        Finally
            gCompany.Database = SqlServerFixture.CompanyDatabase
        End Try
    End Sub
End Class
