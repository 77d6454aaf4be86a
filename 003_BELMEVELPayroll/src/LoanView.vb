' LoanView is the list side of loan types: DataView reads LoanMaster afresh on every access, and
' the class also holds the ILoanView members that create and look up Loan entities. Each of its
' three constructors passes Nothing, Nothing to the base.
#Region " Imports "

Imports System.Xml.Serialization
#End Region

Public Class LoanView
    Inherits BaseMasterView
    Implements ILoanView

#Region " Constructors "

    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New(Nothing, Nothing)
    End Sub
#End Region

#Region " Properties "

#End Region

#Region " Methods "

    ''' <summary>The stored loan types (ID, Name), by name: the screen's record list.</summary>
    Public Overrides ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Columns are aliased to ID and Name and sorted by name; nothing is cached, so each
            ' read runs the query again.
            Return PayrollQuery.Table("SELECT LoanID AS ID, LoanName AS Name FROM LoanMaster ORDER BY LoanName").DefaultView
        End Get
    End Property

    Public Function CreateLoan() As ILoan Implements ILoanView.CreateLoan

    End Function

    Public Overrides Function GetByPrimaryKey(ByVal ID As Integer) As IBaseEntity

    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
    End Function

#End Region

End Class
