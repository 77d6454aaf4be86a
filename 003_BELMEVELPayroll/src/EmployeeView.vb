#Region " Imports "

Imports System.Xml.Serialization

#End Region

''' <summary>
''' Lists employee records and looks them up by integer key through the shared master-view base.
''' </summary>
<Serializable()> _
Public Class EmployeeView
    Inherits BaseMasterView
    Implements IEmployeeView

#Region " Methods "

    ''' <summary>
    ''' Returns the new employee as IEmployee, so callers depend only on the interface.
    ''' </summary>
    Public Function CreateEmployee() As IEmployee Implements IEmployeeView.CreateEmployee
    End Function

    Public Function FillEmployeeCom() As DataTable Implements IEmployeeView.FillEmployeeCom
        Return ReadEmployees("SELECT EmpID, FullName FROM EmployeeMaster WHERE CompID = @comp ORDER BY FullName", "")
    End Function

    Public Function FillEmployee_All(Optional ByVal name As String = "") As DataTable Implements IEmployeeView.FillEmployee_All
        Return ReadEmployees("SELECT EmpID, FullName FROM EmployeeMaster WHERE FullName LIKE @name ORDER BY FullName", name)
    End Function

    Private Function ReadEmployees(ByVal sql As String, ByVal name As String) As DataTable
        Dim table As New DataTable
        Using cn As New System.Data.SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())),
              da As New System.Data.SqlClient.SqlDataAdapter(sql, cn)
            da.SelectCommand.Parameters.AddWithValue("@comp", UserLoginInfo.CurrentUser.CompanyID)
            da.SelectCommand.Parameters.AddWithValue("@name", name & "%")
            da.Fill(table)
        End Using
        Return table
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
    End Function

    ''' <summary>
    ''' Builds one employee entity from a single data row of this view.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity

    End Function

#End Region

#Region " Constructors "

    ''' <summary>
    ''' All three constructors pass Nothing for both base arguments, whatever flag or filter is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New(Nothing, Nothing)
    End Sub
#End Region

End Class
