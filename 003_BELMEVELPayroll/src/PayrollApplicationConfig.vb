''' <summary>
''' The payroll settings the entities reach through m_ApplicationConfig: the sundry debtor ledgers
''' (an employee's ledger is made there), an employee's payroll details and the classes of payroll.
''' </summary>
Public Class PayrollApplicationConfig

    ''' <summary>The ledgers of the Sundry Debtors group.</summary>
    Public ReadOnly Property LedgerViewForSundryDebitor() As Masters.LedgerView
        Get
            Return New Masters.LedgerView("GroupsID = " & CInt(Group.ePositonIndex.SundryDebtors))
        End Get
    End Property

    Public Function GetPayrollDetailsByEmployee(ByVal employeeID As Integer) As PayrollDetailView
        Return New PayrollDetailView(employeeID)
    End Function

    Public ReadOnly Property ClassOfPayRollView() As ClassOfPayRollView
        Get
            Return New ClassOfPayRollView()
        End Get
    End Property
End Class
