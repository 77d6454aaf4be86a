' The windows and the stand-ins' GDI+ calls are not safe to run side by side under Mono.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The database stand-in (StandIn) with the company database SLTest, made the session's
''' company database.
''' </summary>
Public Class SqlServerFixture
    Inherits StandIn

    Public Const CompanyDatabase As String = "SLTest"

    Public Sub New()
        Execute("master", "CREATE DATABASE " & CompanyDatabase)
        BELMEVEL.UtilityGlobals.gCompany.Database = CompanyDatabase
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
