''' <summary>
''' The business objects the designation and employee loan screens work on: a new or stored
''' entity by key (TPId.IDnone for a new one) and the lists they fill their combos from.
''' </summary>
Public Class PayrollBizFactory

    Public Shared ReadOnly Instance As New PayrollBizFactory

    Public Function GetEmployeeLoan(ByVal pk As Integer) As IEmployeeLoan
        Dim view As New EmployeeLoanView
        If pk = TPId.IDnone Then Return view.CreateEmployeeLoan()
        Return CType(view.GetByPrimaryKey(pk), IEmployeeLoan)
    End Function

    Public Function GetDesignation(ByVal pk As Integer) As IDesignation
        Return New Designation(pk)
    End Function

    Public Function GetEmployeeView() As IEmployeeView
        Return New EmployeeView
    End Function

    Public Function GetTypeView() As ITypeView
        Return New TypeView
    End Function

End Class
