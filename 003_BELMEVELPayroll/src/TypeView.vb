Imports System.Data.SqlClient

''' <summary>
''' Loan types read from the loan master of the company database open now. Guess: the table
''' LoanMaster with LoanID and LoanName; all loan types are offered whatever loan is edited.
''' </summary>
Public Class TypeView
    Implements ITypeView

    Public Function FillLoanType(ByVal loanPk As Integer) As DataTable Implements ITypeView.FillLoanType
        Return Read("SELECT LoanID, LoanName FROM LoanMaster ORDER BY LoanName", Nothing)
    End Function

    Public Function FillLoanType(ByVal name As String) As DataTable Implements ITypeView.FillLoanType
        Return Read("SELECT LoanID, LoanName FROM LoanMaster WHERE LoanName LIKE @name ORDER BY LoanName", New SqlParameter("@name", name & "%"))
    End Function

    Private Function Read(ByVal sql As String, ByVal parameter As SqlParameter) As DataTable
        Dim table As New DataTable
        Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())), da As New SqlDataAdapter(sql, cn)
            If parameter IsNot Nothing Then da.SelectCommand.Parameters.Add(parameter)
            da.Fill(table)
        End Using
        Return table
    End Function

End Class
