''' <summary>
''' The database stand-in (StandIn) with a company database made by the program's schema script
''' (010 Database/Company.sql); the program's ADODB reaches it through TPP_SQL_SERVER.
''' </summary>
Public Class CompanyDatabase
    Inherits StandIn

    Public Const Name As String = "BridgeTest"

    Public Sub New()
        SetUp(Sub() CreateCompanyDatabase(Name))
    End Sub

    ''' <summary>The rows of a query on the company database.</summary>
    Public Overloads Function Query(ByVal sql As String) As DataTable
        Return Query(Name, sql)
    End Function
End Class
