' Opens the fixture's company database through CompanyCollection with various credentials and
' checks the result codes and the collection's state. A refused or pathless open leaves Count at 0
' and ActiveCompany at 0. A good open makes CompKey of the database name active and loads the
' company's name, address, user and features. ShutDown empties the collection and raises
' AfterCompanyShutDown with the closed key. Window security comes from gemSecurity: a window with
' no row is expected to allow delete.
Imports BELMEVEL.UI

''' <summary>
''' Start: opening a company with a user's credentials, as the program's CompanyCollection
''' does it against the company database (Users, CompanyFeatures, gemSecurity).
''' </summary>
<Collection("Database")>
Public Class CompanyLoginTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal fixture As SqlServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndLeavesNoCompanyOpen()
        Using companies As New CompanyCollection
            ' admin with a wrong password must be refused.
            Dim result = companies.OpenCompany(SqlServerFixture.CompanyDatabase, True, "admin", "wrong")

            Assert.Equal(eOpenCompanyResult.eOCR_ACCESS_DENIED, result)
            Assert.Equal(0, companies.Count)
            ' ActiveCompany 0 means no company is active.
            Assert.Equal(0, companies.ActiveCompany)
        End Using
    End Sub

    <Fact>
    Public Sub RightPasswordOpensTheCompanyWithItsNameFeaturesAndUser()
        Using companies As New CompanyCollection
            Dim result = companies.OpenCompany(SqlServerFixture.CompanyDatabase, True, "admin", "secret")

            Assert.Equal(eOpenCompanyResult.eOCR_OPENED, result)
            Assert.Equal(CompKey(SqlServerFixture.CompanyDatabase), companies.ActiveCompany)
            ' DirectCast throws if Company is not a CompanyAccount, which fails the test before
            ' any field is compared.
            Dim company = DirectCast(companies.Company, CompanyAccount)
            Assert.Equal("Test Company", company.Name)
            Assert.Equal("1 Main Road", company.AddressOne)
            Assert.Equal("Pune", company.AddressTwo)
            ' The logged-in user's ID is expected to be 1, admin's row in Users.
            Assert.Equal(1, company.UserID)
            ' These two flags come from the fixture's CompanyFeatures row: cost centres on,
            ' batchwise details off.
            Assert.True(company.Features.MaintainCostCentres)
            Assert.False(company.Features.MaintainBatchwiseDetails)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownUserIsRefused()
        Using companies As New CompanyCollection
            ' An unknown user gets the same code as a wrong password, so the result does not tell
            ' which of the two was wrong.
            Assert.Equal(eOpenCompanyResult.eOCR_ACCESS_DENIED, companies.OpenCompany(SqlServerFixture.CompanyDatabase, True, "nobody", "secret"))
        End Using
    End Sub

    <Fact>
    Public Sub MissingDataLocationIsReportedWithoutOpening()
        Using companies As New CompanyCollection
            ' An empty location gives MISSING_PATH, using the overload without credentials, and
            ' opens nothing.
            Assert.Equal(eOpenCompanyResult.eOCR_MISSING_PATH, companies.OpenCompany("", True))
            Assert.Equal(0, companies.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ShutDownClosesTheActiveCompanyAndRaisesTheEvent()
        Using companies As New CompanyCollection
            companies.OpenCompany(SqlServerFixture.CompanyDatabase, True, "admin", "secret")
            ' The key is captured first because ActiveCompany drops to 0 after ShutDown.
            Dim key As Integer = companies.ActiveCompany
            Dim closed As New List(Of Integer)
            AddHandler companies.AfterCompanyShutDown, Sub(k) closed.Add(k)

            companies.ShutDown(key)

            Assert.Equal(0, companies.Count)
            Assert.Equal(0, companies.ActiveCompany)
            ' The event must fire exactly once, carrying the closed key.
            Assert.Equal({key}, closed.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ActiveCompanyMustBeAnOpenCompany()
        Using companies As New CompanyCollection
            ' 12345 is not the key of any open company, so the setter must reject it.
            Assert.Throws(Of ArgumentOutOfRangeException)(Sub() companies.ActiveCompany = 12345)
        End Using
    End Sub

    ''' <summary>
    ''' Security per window from gemSecurity.
    ''' </summary>
    <Fact>
    Public Sub SecurityFollowsTheWindowsLevelInGemSecurity()
        Using companies As New CompanyCollection
            companies.OpenCompany(SqlServerFixture.CompanyDatabase, True, "admin", "secret")
            Dim company = companies.Company

            ' W_LEDGER is display-only, W_NONE is fully locked, and W_OTHER has no gemSecurity
            ' row.
            Dim ledger = company.GetSecurity("W_LEDGER")
            Dim locked = company.GetSecurity("W_NONE")
            Dim unlisted = company.GetSecurity("W_OTHER")

            Assert.True(ledger.AllowDisplay)
            Assert.False(ledger.AllowCreate)
            Assert.False(ledger.AllowDelete)
            Assert.False(locked.AllowDisplay)
            Assert.True(unlisted.AllowDelete)
        End Using
    End Sub
End Class
