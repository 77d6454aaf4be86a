Imports System.Data.SqlClient

''' <summary>
''' Reads the records filed under a reference (an employee) for the payroll screens.
''' </summary>
Public Module DocumentManagement
    ''' <summary>
    ''' Table 0 is the referenced employee (EmployeeMaster), table 1, when withDetails, his classes
    ''' over time (EmployeeClassDetails: the class, from when, at what basic rate); documentType
    ''' names the kind of record the caller files ("PAYANC": the employee's payroll classes).
    ''' </summary>
    Public Function ReadReference(ByVal referenceID As Integer, ByVal withDetails As Boolean, ByVal documentType As String) As DataSet
        Dim sql As String = "SELECT * FROM EmployeeMaster WHERE EmpID = @ID"
        If withDetails Then sql &= "; SELECT c.Name AS Class, d.ApplyFrom AS [Apply From], d.BasicRate AS [Basic Rate] FROM EmployeeClassDetails d LEFT JOIN EmployeeClass c ON c.EmployeeClassID = d.EmployeeClassID WHERE d.EmpID = @ID ORDER BY d.ApplyFrom"
        Dim ds As New DataSet(documentType)
        Using da As New SqlDataAdapter(sql, BELMEVEL.Constants.strConn)
            da.SelectCommand.Parameters.AddWithValue("@ID", referenceID)
            da.Fill(ds)
        End Using
        Return ds
    End Function
End Module
