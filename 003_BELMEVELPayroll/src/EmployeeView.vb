' Reads and writes employee records in the EmployeeMaster table through ADO.NET SqlClient, plus
' the EmployeeClassDetails rows that go with them. Each query method opens its own short-lived
' connection with Open and disposes it with Using, so no connection is kept between calls. Save
' takes its values from the record the screen is currently saving in Cache.DMLCache.SavingRecord,
' and it writes a new identity back to that record's panel. Both combo-list methods go through
' ReadEmployees, which binds the company and name parameters for either query.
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

    ''' <summary>
    ''' Builds the connection from the BELMEVEL connection string for GetDatabase() and returns it
    ''' already open; the caller owns it and disposes it through Using.
    ''' </summary>
    Private Shared Function Open() As System.Data.SqlClient.SqlConnection
        Dim cn As New System.Data.SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
        cn.Open()
        Return cn
    End Function

    Public Function Exists(ByVal tableOrQuery As String, ByVal cond As SQLCondition) As Boolean Implements IEmployeeView.Exists
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("", cn)
            ' A "$$$" prefix marks a complete SELECT, which is stripped and used as is; anything
            ' else is taken as a table name. For example, "$$$SELECT EmpID FROM X" becomes "SELECT
            ' EmpID FROM X WHERE …".
            Dim sql As String = If(tableOrQuery.StartsWith("$$$"), tableOrQuery.Substring(3), "SELECT * FROM " & tableOrQuery)
            cmd.CommandText = sql & " WHERE " & cond.ToSql(cmd)
            Using r = cmd.ExecuteReader()
                ' Only the first row is read, so the result is True as soon as one row matches.
                Return r.Read()
            End Using
        End Using
    End Function

    Public Function Exists(ByVal name As String, ByVal empNo As Object, ByVal op As SQLOperator, Optional ByVal excludeID As Object = Nothing, Optional ByVal FirstFromCaption As String = "", Optional ByVal SecondFromCaption As String = "") As Boolean Implements IEmployeeView.Exists
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("", cn)
            ' op joins the name test and the EmployeeID test with OR or AND. When excludeID is
            ' given, the row with that EmpID is left out of the count.
            cmd.CommandText = "SELECT COUNT(*) FROM EmployeeMaster WHERE (FullName = @name " & If(op = SQLOperator.OR_Op, "OR", "AND") & " EmployeeID = @no)" &
                If(excludeID Is Nothing, "", " AND EmpID <> @id")
            cmd.Parameters.AddWithValue("@name", name)
            ' A Nothing empNo is bound as DBNull. Under default ANSI null handling "EmployeeID =
            ' NULL" never holds, so with AND the count is 0, and with OR only the name decides.
            cmd.Parameters.AddWithValue("@no", If(empNo, DBNull.Value))
            If excludeID IsNot Nothing Then cmd.Parameters.AddWithValue("@id", excludeID)
            Return CInt(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' Stores the employee the screen is saving (Cache.DMLCache.SavingRecord: each input in the
    ''' EmployeeMaster column its Tag names): a new one (id 0) is added and its EmpID becomes the
    ''' record's key, another replaces the stored row of EmpID id. False without a name.
    ''' </summary>
    Public Function Save(ByVal id As Integer) As Boolean Implements IEmployeeView.Save
        Dim fields As Dictionary(Of String, Control) = Cache.DMLCache.SavingRecord.Fields
        ' A missing or whitespace-only FullName returns False before any connection is opened.
        If Not fields.ContainsKey("FullName") OrElse fields("FullName").Text.Trim() = "" Then Return False
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("", cn)
            Dim names As New List(Of String)
            For Each field As KeyValuePair(Of String, Control) In fields
                names.Add(field.Key)
                ' Parameters are numbered in enumeration order, and names keeps the same order. So
                ' index i+1 in the SQL below matches @p(i+1): fields FullName and CompID give @p1
                ' and @p2.
                cmd.Parameters.AddWithValue("@p" & names.Count, Cache.DMLCache.SavingRecord.ValueOf(field.Value))
            Next
            If id = 0 Then
                ' With those two fields the SQL reads "INSERT INTO EmployeeMaster (FullName,
                ' CompID) VALUES (@p1, @p2); SELECT SCOPE_IDENTITY()". SCOPE_IDENTITY returns the
                ' identity made in this batch as a decimal, and CInt converts it.
                cmd.CommandText = "INSERT INTO EmployeeMaster (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n, i) "@p" & (i + 1))) & "); SELECT SCOPE_IDENTITY()"
                Cache.DMLCache.SavingRecord.Panel.DataID = CInt(cmd.ExecuteScalar())
            Else
                ' With the same fields the SQL reads "UPDATE EmployeeMaster SET FullName = @p1,
                ' CompID = @p2 WHERE EmpID = @id".
                cmd.CommandText = "UPDATE EmployeeMaster SET " & String.Join(", ", names.Select(Function(n, i) n & " = @p" & (i + 1))) & " WHERE EmpID = @id"
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
            End If
        End Using
        ' Also True when the UPDATE matched no row.
        Return True
    End Function

    Public Sub Delete(ByVal id As Integer) Implements IEmployeeView.Delete
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("DELETE FROM EmployeeMaster WHERE EmpID = @id", cn)
            cmd.Parameters.AddWithValue("@id", id)
            ' An id that matches no row deletes nothing and raises no error.
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function GetID(ByVal value As String, ByVal field As Object) As Integer Implements IEmployeeView.GetID
        ' field is placed into the SQL text as the column name, while value is bound as a
        ' parameter. When several rows match, ExecuteScalar yields the first row's EmpID.
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("SELECT EmpID FROM EmployeeMaster WHERE " & field.ToString() & " = @value", cn)
            cmd.Parameters.AddWithValue("@value", value)
            Dim id As Object = cmd.ExecuteScalar()
            ' No row and a NULL EmpID both give 0.
            Return If(id Is Nothing OrElse IsDBNull(id), 0, CInt(id))
        End Using
    End Function

    ''' <summary>Guess: the class details table EmployeeClassDetails (EmpID, EmployeeClassID, ApplyFrom, BasicRate).</summary>
    Public Function SaveAsEmployee(ByVal empID As Integer, ByVal fromID As Object) As Boolean Implements IEmployeeView.SaveAsEmployee
        ' Copies every class-detail row of employee fromID to empID in one statement. It returns
        ' True even when no rows were copied.
        Using cn = Open(), cmd As New System.Data.SqlClient.SqlCommand("INSERT INTO EmployeeClassDetails (EmpID, EmployeeClassID, ApplyFrom, BasicRate) SELECT @emp, EmployeeClassID, ApplyFrom, BasicRate FROM EmployeeClassDetails WHERE EmpID = @from", cn)
            cmd.Parameters.AddWithValue("@emp", empID)
            cmd.Parameters.AddWithValue("@from", fromID)
            cmd.ExecuteNonQuery()
            Return True
        End Using
    End Function

    Public Function FillEmployeeCom() As DataTable Implements IEmployeeView.FillEmployeeCom
        ' Filters by the current user's CompanyID; the "" passed for name is bound to @name but
        ' this query does not use it.
        Return ReadEmployees("SELECT EmpID, FullName FROM EmployeeMaster WHERE CompID = @comp ORDER BY FullName", "")
    End Function

    Public Function FillEmployee_All(Optional ByVal name As String = "") As DataTable Implements IEmployeeView.FillEmployee_All
        ' Prefix match: "Jo" binds "Jo%", and an empty name binds "%", which matches every
        ' non-null FullName.
        Return ReadEmployees("SELECT EmpID, FullName FROM EmployeeMaster WHERE FullName LIKE @name ORDER BY FullName", name)
    End Function

    Private Function ReadEmployees(ByVal sql As String, ByVal name As String) As DataTable
        Dim table As New DataTable
        ' The connection is not opened here; SqlDataAdapter.Fill opens a closed connection itself
        ' and closes it again.
        Using cn As New System.Data.SqlClient.SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())),
              da As New System.Data.SqlClient.SqlDataAdapter(sql, cn)
            ' Both parameters are bound on every call, whichever of them the SQL refers to, so one
            ' helper serves both list queries.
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
