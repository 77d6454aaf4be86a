''' <summary>
''' The classes of payroll (employee classes, table EmployeeClass), in ID order.
''' </summary>
Public Class ClassOfPayRollView
    Private ReadOnly m_Rows As DataTable = PayrollQuery.Table("SELECT EmployeeClassID AS ID FROM EmployeeClass ORDER BY EmployeeClassID")

    ''' <summary>The class at index; its ID is the key of the class.</summary>
    Public ReadOnly Property Item(ByVal index As Integer) As PayrollDetail
        Get
            Return New PayrollDetail With {.ID = CInt(m_Rows.Rows(index)("ID")), .ClassOfPayrollID = CInt(m_Rows.Rows(index)("ID"))}
        End Get
    End Property
End Class
