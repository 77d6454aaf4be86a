' Writes loan register and repayment changes, and each method sends one SQL statement through a
' new DataAccessLayer's addUpdateDel. Repayment rows are grouped by ParentID, and their dates are
' written as quoted text from DateSet.ToDate.
Imports BELMEVEL.Payroll.BusinessLogic
Imports BELMEVEL.Payroll.DataAccess
Imports BELMEVEL.Payroll.DBConn
Imports BELMEVEL.Payroll.BusinessLayer
Imports System.Data.SqlClient
Imports BELMEVEL.Payroll.UserLoginInfo

Public Class LoanMaster

    Private mLoanDataset As LoanDataset

    Public Property LoanDataset() As LoanDataset
        Get
            Return mLoanDataset
        End Get
        Set(ByVal value As LoanDataset)
            mLoanDataset = value
        End Set
    End Property

    Public Sub FillLoanName()

    End Sub

    Public Sub FillEmpLoan()

    End Sub

    Public Sub FillLoanRepayDtls()

    End Sub

    Public Sub InsertLoanRepayment(ByVal ParentID As Integer, ByVal RepayDate As DateTime, ByVal RepayAmount As Decimal, ByVal Balance As Decimal)

        Dim sQry As String
        Dim objMasterData As New DataAccessLayer

        sQry = "INSERT INTO LoanRepaymentTbl (ParentID, RepaymentDate, RepaymentAmount, Balance) Values ( " & ParentID & _
               ", '" & DateSet.ToDate(RepayDate, True) & "', " & RepayAmount & ", " & Balance & " )"

        objMasterData.addUpdateDel(sQry)

    End Sub

    ''' <summary>
    ''' Marks the LoanRegister row with this LoanRegisterID as paid by setting Paid to 1.
    ''' </summary>
    Public Sub UpdateLoanPaid(ByVal ID As Integer)

        Dim sQry As String
        Dim objMasterData As New DataAccessLayer

        sQry = "UPDATE LoanRegister SET Paid=1 WHERE LoanRegisterID=" & ID

        objMasterData.addUpdateDel(sQry)
    End Sub

    ''' <summary>
    ''' Rewrites Balance on all repayment rows of ParentID except those dated RepayDate.
    ''' RepayDate.Date drops any time of day before formatting.
    ''' </summary>
    Public Sub UpdateChangedLoanAmount(ByVal Balance As Decimal, ByVal ParentID As Integer, ByVal RepayDate As DateTime)

        Dim sQry As String
        Dim objMasterData As New DataAccessLayer

        sQry = "UPDATE LoanRepaymentTbl SET Balance = " & Balance & " WHERE ParentID = " & ParentID & " AND RepaymentDate <> '" & DateSet.ToDate(RepayDate.Date, True) & "'"

        objMasterData.addUpdateDel(sQry)

    End Sub

    ''' <summary>
    ''' Removes every repayment row of ParentID, whatever its date.
    ''' </summary>
    Public Sub DeleteLoanRepayment(ByVal ParentID As Integer)

        Dim sQry As String
        Dim objMasterData As New DataAccessLayer

        sQry = "DELETE FROM LoanRepaymentTbl WHERE ParentID = " & ParentID
        objMasterData.addUpdateDel(sQry)
    End Sub

End Class
