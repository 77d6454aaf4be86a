''' <summary>
''' A test class with a company database of its own: made when the class's tests start, the program's
''' company setting pointing at it while they run and back at the shared company after each.
''' </summary>
Public MustInherit Class OwnCompanyTests
    Implements IDisposable

    Protected ReadOnly db As SqlServerFixture
    Protected ReadOnly Company As String

    Protected Sub New(ByVal db As SqlServerFixture, ByVal company As String)
        Me.db = db
        Me.Company = company
        db.CreateCompanyDatabase(company)
        BELMEVEL.UtilityGlobals.gCompany.Database = company
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub
End Class
