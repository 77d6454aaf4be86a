''' <summary>
''' Tax settings: the FBT, TCS, service-tax and TDS details saved in a company made from the program's schema
''' script come back on load.
''' </summary>
<Collection("Database")>
Public Class TaxDetailsTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub SavedFbtTcsAndServiceTaxDetailsLoadBack()
        ' A separate database made through the fixture keeps these settings out of TestCo, whose
        ' four tables are set up for other tests.
        db.CreateCompanyDatabase("TaxCo")
        ' Each Save and Load below runs against the database named here, so it must be switched
        ' before any of them.
        gCompany.Database = "TaxCo"
        Try
            Dim fbt As New FBTDetails With {.AssesseeType = "Company", .AssesseeTypeID = 2, .AssesseeCategory = "Others", .AssesseeCategoryID = 3, .IsPurchaseApplicable = True, .PanIncomeTaxNumber = "AAAPL1234C"}
            fbt.Save()
            Dim tcs As New TCSDetails With {.TaxAssessmentNumber = "PNEA12345B", .CollectorType = TCSDetails.CollectorTypeOthers, .NameOfPerson = "R. Rao"}
            tcs.Save()
            Dim st As New ServiceTaxDetails With {.RegistrationNo = "ST/PUN/77", .RegistrationDate = #4/1/2026#, .CreditAdjustment = 125.5D, .BankName = "State Bank"}
            st.Save()
            Dim tds As New TDSType With {.AccountNumber = "PNET09876A", .Circle = "Ward 4", .Place = "Pune"}
            ' TDSType is saved with two explicit names, unlike the other three classes, and it is
            ' read back through LoadTDSDetails rather than through its own Load.
            tds.Save("CompanyConfiguration", "TDSDetails")

            ' New instances are loaded, so the assertions check what came back from the database
            ' and not the objects that were saved.
            Dim loaded As New FBTDetails
            loaded.Load()
            Dim tcsLoaded As New TCSDetails
            tcsLoaded.Load()
            Dim stLoaded As New ServiceTaxDetails
            stLoaded.Load()
            Dim tdsLoaded As ITDSType = LoadTDSDetails(Nothing)

            ' The IDs and the flag go through CStr, so all six values fit one string-array
            ' comparison.
            Assert.Equal({"Company", "2", "Others", "3", "True", "AAAPL1234C"}, {loaded.AssesseeType, CStr(loaded.AssesseeTypeID), loaded.AssesseeCategory, CStr(loaded.AssesseeCategoryID), CStr(loaded.IsPurchaseApplicable), loaded.PanIncomeTaxNumber})
            Assert.Equal({"PNEA12345B", "Others", "R. Rao"}, {tcsLoaded.TaxAssessmentNumber, tcsLoaded.CollectorType, tcsLoaded.NameOfPerson})
            Assert.Equal({"PNET09876A", "Ward 4", "Pune"}, {tdsLoaded.AccountNumber, tdsLoaded.Circle, tdsLoaded.Place})
            ' Formatting the date as year-month-day means that only its date part is compared.
            Assert.Equal({"ST/PUN/77", "2026-04-01", "125.50", "State Bank"}, {stLoaded.RegistrationNo, stLoaded.RegistrationDate.ToString("yyyy-MM-dd"), CStr(stLoaded.CreditAdjustment), stLoaded.BankName})
        Finally
            ' Restored in Finally, so later tests that share gCompany still use TestCo even when
            ' an assertion fails.
            gCompany.Database = SqlServerFixture.CompanyDatabase
        End Try
    End Sub
End Class
