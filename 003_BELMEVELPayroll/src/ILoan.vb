#Region " Imports "

Imports System.ComponentModel
Imports System.Data.OleDb

#End Region
#Region " ILoan "

''' <summary>
''' Contract for a loan type named by LoanName. IEmployeeLoan refers to it through Loan.
''' </summary>
Public Interface ILoan
    Inherits IBaseMasterEntity

#Region " Properties "
    Property LoanName() As String
    ReadOnly Property RemoteID() As String

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

    ''' <summary>The record's key as the screens set it before Reload, Save or Delete.</summary>
    Property ID() As Integer
    ''' <summary>True when the last Reload, Save or Delete left error messages.</summary>
    ReadOnly Property HasErrors() As Boolean

    ReadOnly Property View() As ILoanView

End Interface

#End Region
