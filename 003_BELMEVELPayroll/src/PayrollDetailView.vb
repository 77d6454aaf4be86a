''' <summary>
''' The payroll details of one employee, oldest first. Guess: they are the rows of table
''' PayrollDetails (ID, EmployeeID, ClassOfPayrollID).
''' </summary>
Public Class PayrollDetailView
    Private ReadOnly m_Rows As DataTable

    Public Sub New(ByVal employeeID As Integer)
        m_Rows = PayrollQuery.Table("SELECT ID, EmployeeID, ClassOfPayrollID FROM PayrollDetails WHERE EmployeeID = @P0 ORDER BY ID", employeeID)
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return m_Rows.Rows.Count
        End Get
    End Property

    Public ReadOnly Property Item(ByVal index As Integer) As PayrollDetail
        Get
            Dim row As DataRow = m_Rows.Rows(index)
            Return New PayrollDetail With {.ID = CInt(row("ID")), .EmployeeID = CInt(row("EmployeeID")), .ClassOfPayrollID = CInt(row("ClassOfPayrollID"))}
        End Get
    End Property
End Class
