' Wraps one excise opening-balance row of a ledger, exposing its type as an eExciseOpeningType
' enum, an amount, and a credit flag held in the Credit column. Validation accepts every row, and
' Save passes the parent id on to InternalSave.
Imports System.Data.SqlClient
Imports BELMEVEL.Interface
Imports BELMEVEL.Masters.AllocationHelper
''' <summary>
''' Summary for LedgerExciseOpeningBalanceDetail
''' </summary>
<Serializable()> _
Public Class LedgerExciseOpeningBalanceDetail
    Inherits BaseChildEntity
    Implements ILedgerExciseOpeningBalanceDetail

#Region "Variables"

#End Region

#Region "Constructors"

    Public Sub New(ByVal _view As LedgerExciseOpeningBalanceDetailView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    Public Sub New(ByVal _view As LedgerExciseOpeningBalanceDetailView)
        MyBase.New(_view)
    End Sub

#End Region

#Region "Properties"
    Public ReadOnly Property View() As ILedgerExciseOpeningBalanceDetailView Implements ILedgerExciseOpeningBalanceDetail.View
        Get
            ' Returns the base view with an implicit conversion to
            ' ILedgerExciseOpeningBalanceDetailView, which throws if the base view is another
            ' type.
            Return MyBase.View
        End Get
    End Property

    Public Property Type() As eExciseOpeningType Implements ILedgerExciseOpeningBalanceDetail.Type
        Get
            ' Converts the stored column value to eExciseOpeningType with CType.
            Return CType(Me("Type"), eExciseOpeningType)
        End Get
        Set(ByVal Value As eExciseOpeningType)
            Me("Type") = Value
        End Set
    End Property

    Public Property Amount() As Decimal Implements ILedgerExciseOpeningBalanceDetail.Amount
        Get
            Return CDec(Me("Amount"))
        End Get
        Set(ByVal Value As Decimal)
            Me("Amount") = Value
        End Set
    End Property


    Public Property Credit() As Boolean Implements ILedgerExciseOpeningBalanceDetail.Credit
        Get
            ' Uses the column Credit, whereas bill-wise allocations use IsCredit.
            Return CBool(Me("Credit"))
        End Get
        Set(ByVal Value As Boolean)
            Me("Credit") = Value
        End Set
    End Property
#End Region

#Region "Base Class Member Implementations"

    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function
    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function

    Public Overrides Sub Save(ByVal parentId As Integer)
        ' InternalSave's result is dropped because Save is a Sub.
        Me.InternalSave(parentId)
    End Sub
#End Region

    Private Function InternalIsValid() As Boolean
        ' Reports every row as valid.
        Return True
    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Public Overrides Function GetXML() As String
        ' Returns an empty string, not Nothing.
        Return ""
    End Function

End Class
