''' <summary>
''' The database stand-in (StandIn) with a company database made by the program's schema script
''' (010 Database/Company.sql) and opened as the session's active company
''' (CompanyAccount.CurrentCompany).
''' </summary>
Public Class CompanyDatabase
    Inherits StandIn

    Public Const Name As String = "DradTest"
    Private mCompanies As CompanyCollection

    Public Sub New()
        SetUp(Sub()
                  CreateCompanyDatabase(Name)
                  Execute(Name, "INSERT INTO CompanyFeatures (Name, MailingAddress, MaintainCostCentres) VALUES ('Drad Co', 'Pune', 0)")
                  mCompanies = New CompanyCollection
                  Dim result As eOpenCompanyResult = mCompanies.OpenCompany(Name, True)
                  If result <> eOpenCompanyResult.eOCR_OPENED Then Throw New InvalidOperationException("Company not opened: " & result.ToString())
                  Singleton.BELMEVELInstance = New TPlusPlusInstance(mCompanies)
              End Sub)
    End Sub

    Public Overrides Sub Dispose()
        mCompanies.Dispose()
        MyBase.Dispose()
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of CompanyDatabase)
End Class
