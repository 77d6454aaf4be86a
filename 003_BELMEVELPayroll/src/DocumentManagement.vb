Imports System.Data.SqlClient

''' <summary>
''' Reads the records filed under a reference (an employee) for the payroll screens.
''' </summary>
Public Module DocumentManagement
    ''' <summary>
    ''' Guess: table 0 is the referenced employee (EmployeeMaster), table 1 the class relations filed
    ''' under it (EmployeeClassRelation), when withDetails; documentType names the kind of record
    ''' the caller files ("PAYANC": the employee's payroll classes) and picks nothing else here.
    ''' </summary>
    Public Function ReadReference(ByVal referenceID As Integer, ByVal withDetails As Boolean, ByVal documentType As String) As DataSet
        Dim sql As String = "SELECT * FROM EmployeeMaster WHERE ID = @ID"
        If withDetails Then sql &= "; SELECT * FROM EmployeeClassRelation WHERE EmployeeID = @ID"
        Dim ds As New DataSet(documentType)
        Using da As New SqlDataAdapter(sql, BELMEVEL.Constants.strConn)
            da.SelectCommand.Parameters.AddWithValue("@ID", referenceID)
            da.Fill(ds)
        End Using
        Return ds
    End Function
End Module
