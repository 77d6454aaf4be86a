''' <summary>The loan types the employee loan screen offers.</summary>
Public Interface ITypeView
    ''' <summary>The loan types (key, name) for the loan whose key is given.</summary>
    Function FillLoanType(ByVal loanPk As Integer) As DataTable
    ''' <summary>The loan types (key, name) whose name starts with the text typed.</summary>
    Function FillLoanType(ByVal name As String) As DataTable
End Interface
