''' <summary>
''' The database stand-in (StandIn) with the company database TestCo: users, active users,
''' company features and window security.
''' </summary>
Public Class SqlServerFixture
    Inherits StandIn

    ''' <summary>
    ''' Name of the company database; the Core test classes read this constant to point
    ''' gCompany.Database at it and to run their own SQL there.
    ''' </summary>
    Public Const CompanyDatabase As String = "TestCo"

    Public Sub New()
        ' The database is created from master first, because the statements below run inside it
        ' and need it to exist.
        Execute("master", "CREATE DATABASE " & CompanyDatabase)
        ' The statements run in the order given, so the tables exist before the inserts further
        ' down fill them.
        Execute(CompanyDatabase,
            "CREATE TABLE Users (UserID INT PRIMARY KEY, Username NVARCHAR(100), Password NVARCHAR(100), Admin NVARCHAR(1), Authentication INT)",
            "CREATE TABLE tblActiveUsers (UserID INT, HostName NVARCHAR(100))",
            "CREATE TABLE CompanyFeatures (Name NVARCHAR(100), MailingAddress NVARCHAR(400), MaintainCostCentres BIT)",
            "CREATE TABLE gemSecurity (WindowID NVARCHAR(50), WindowText NVARCHAR(100), ParentWindowID NVARCHAR(50), SecurityLevel INT, WindowDescription NVARCHAR(200))")
        Dim cPublic As New PublicFunctions
        ' The admin user's name and password are stored as PublicFunctions.Encrypt returns them,
        ' bound to @u and @p in that order.
        ExecuteWith(CompanyDatabase, "INSERT INTO Users (UserID, Username, Password, Admin, Authentication) VALUES (1, @u, @p, '1', 0)",
                    cPublic.Encrypt("admin"), cPublic.Encrypt("secret"))
        ' The mailing address has a CR LF between its two lines, so code that reads it gets a
        ' multi-line value.
        ExecuteWith(CompanyDatabase, "INSERT INTO CompanyFeatures (Name, MailingAddress, MaintainCostCentres) VALUES (@n, @a, 1)",
                    "Test Company", "1 Main Road" & vbCrLf & "Pune")
        ' Two windows, one at security level 1 and one at 0; ParentWindowID and WindowDescription
        ' stay NULL.
        Execute(CompanyDatabase,
            "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('W_LEDGER', 'Ledger', 1)",
            "INSERT INTO gemSecurity (WindowID, WindowText, SecurityLevel) VALUES ('W_NONE', 'Locked', 0)")
    End Sub
End Class

''' <summary>
''' xUnit builds one SqlServerFixture for all classes marked Collection("Database") and shares it,
''' so the setup runs once and those classes do not run in parallel with each other.
''' </summary>
<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
