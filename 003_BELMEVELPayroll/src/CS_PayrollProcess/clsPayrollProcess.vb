Namespace Global.CS_PayrollProcess
    ''' <summary>
    ''' Builds the queries of the payroll process screens.
    ''' </summary>
    Public Class clsPayrollProcess
        ''' <summary>
        ''' The query listing the employees whose IDs are in empSeqNos (a comma-separated list read
        ''' from the database), narrowed by the SQL condition filter when one is given; activeOnly
        ''' keeps the active employees only. The IDs and the condition come from the program, not
        ''' from user input.
        ''' </summary>
        Public Function GenerateListOfEmployees(ByVal activeOnly As Boolean, ByVal empSeqNos As String, ByVal filter As String) As String
            Dim sql As String = "SELECT * FROM employees WHERE employeeID IN (" & If(String.IsNullOrEmpty(empSeqNos), "0", empSeqNos) & ")"
            If activeOnly Then sql &= " AND isActive = 1"
            If Not String.IsNullOrEmpty(filter) Then sql &= " AND (" & filter & ")"
            Return sql
        End Function
    End Class
End Namespace
