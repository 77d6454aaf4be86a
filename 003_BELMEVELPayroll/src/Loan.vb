#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml
#End Region


''' <summary>
''' A loan in the payroll master data, identified to callers by LoanName rather than Name.
''' </summary>
Public Class Loan
    Inherits BaseMasterEntity
    Implements ILoan

#Region " Constructor "
    ''' <summary>
    ''' Each constructor passes Nothing to the base, whatever view or row is supplied.
    ''' </summary>
    Public Sub New(ByVal view As LoanView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    Public Sub New(ByVal view As LoanView)
        MyBase.New(Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub
#End Region

#Region " Properties "

    Private m_ID As Integer
    Public Property ID() As Integer Implements ILoan.ID
        Get
            Return m_ID
        End Get
        Set(ByVal value As Integer)
            m_ID = value
        End Set
    End Property

    Public ReadOnly Property HasErrors() As Boolean Implements ILoan.HasErrors
        Get
            Return ErrorMessages IsNot Nothing AndAlso ErrorMessages.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base View member, so callers reach the loan-specific view interface.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ILoanView Implements ILoan.View
        Get
        End Get
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    ''' <summary>
    ''' LedgerID is private and read-only, so it can't be set from outside this class.
    ''' </summary>
    Private ReadOnly Property LedgerID() As Integer
        Get
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements ILoan.RemoteID
        Get
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    Public Property LoanName() As String Implements ILoan.LoanName
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Protected Overrides Function GetView() As IBaseView


    End Function

    Public Overrides Function IsValid() As Boolean


    End Function

    Public Overrides Sub Save()

    End Sub

    ''' <summary>
    ''' Copies this loan under the name given in newName.
    ''' </summary>
    Public Sub SaveAs(ByVal newName As String) Implements ILoan.SaveAs

    End Sub

    Public Overrides Sub Delete()

    End Sub

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function

    Public Overrides Function GetXML() As String

    End Function

    ''' <summary>
    ''' The Boolean result reports whether the XML was loaded into this loan.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function


#End Region

End Class
