' Child view for a ledger's bill-wise allocations that also holds state shared by all its
' allocations. That state is the credit side, which each allocation's IsValid copies into its row,
' and one interest detail view created on first request. The view is constructed with no table or
' key names and links rows to the ledger through LedgerID.
Imports BELMEVEL.Interface

''' <summary>
''' Summary for LedgerBillWiseAllocationView
''' </summary>
<Serializable()> _
Public Class LedgerBillWiseAllocationView
    Inherits BaseChildView
    Implements ILedgerBillWiseAllocationView

#Region "Constructors"

    Public Sub New(ByVal owner As Ledger, ByVal bLoadAllData As Boolean)
        ' Passes Nothing for the table and key names, unlike LedgerAddressDetailView.
        MyBase.New(owner, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As Ledger)
        MyBase.New(owner, Nothing, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region "Credit side and interest rules"
    ''' <summary>True when the view's allocations are on the credit side.</summary>
    Public Property ChildCredit() As Boolean Implements ILedgerBillWiseAllocationView.ChildCredit

    ''' <summary>
    ''' Marked NonSerialized, so after a serialized copy is restored the field is Nothing and the
    ''' getter builds a new, empty view.
    ''' </summary>
    <NonSerialized()> Private m_interestDetails As LedgerInterestDetailView

    ''' <summary>The interest rules of the view's allocations.</summary>
    Public ReadOnly Property InterestDetails() As ILedgerInterestDetailView Implements ILedgerBillWiseAllocationView.InterestDetails
        Get
            ' Creates the view on first access and reuses it afterwards; allocations reach it
            ' through their InterestDetails property.
            If m_interestDetails Is Nothing Then m_interestDetails = New LedgerInterestDetailView()
            Return m_interestDetails
        End Get
    End Property
#End Region

#Region "Public Overridable Function"
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' Names LedgerID as the owner column, the same column
            ' LedgerBillWiseAllocation.LedgerID reads.
            Return "LedgerID"
        End Get
    End Property
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity

    End Function
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity

    End Function
    Public Overrides Sub Delete()

    End Sub
    Protected Overrides Function GetViewQuery() As String

    End Function

#End Region


End Class
