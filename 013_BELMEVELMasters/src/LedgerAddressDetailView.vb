' Child view over the LedgerAddressDetail table keyed by LedgerAddressDetailID. It turns that
' table's rows into LedgerAddressDetail entities tied to a Ledger owner through the LedgerID
' column.
Imports BELMEVEL.Interface

<Serializable()> _
Public Class LedgerAddressDetailView
    Inherits BaseChildView
    Implements ILedgerAddressDetailView

#Region "Constructors"

    ''' <summary>
    ''' All three constructors pass the same table and key names and differ only in the owner.
    ''' </summary>
    Public Sub New(ByVal owner As Ledger, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "LedgerAddressDetail", "LedgerAddressDetailID")
    End Sub


    Public Sub New(ByVal owner As Ledger)
        MyBase.New(owner, "LedgerAddressDetail", "LedgerAddressDetailID")
    End Sub

    Public Sub New()
        ' Nothing as owner gives a view with no parent ledger.
        MyBase.New(Nothing, "LedgerAddressDetail", "LedgerAddressDetailID")
    End Sub


#End Region

#Region "Public Overridable Function"
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' Must match the column that LedgerAddressDetail.InternalSave writes the owner id
            ' into.
            Return "LedgerID"
        End Get
    End Property
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
    End Function
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        ' Each row becomes a new LedgerAddressDetail bound back to this view, so that entity's
        ' saves go through this view's UpdateBaseView.
        Return New LedgerAddressDetail(Me, row)
    End Function

    Public Overrides Sub Delete()
    End Sub
    Public Function CreateAddressDetails() As ILedgerAddressDetail
    End Function
    Protected Overrides Function GetViewQuery() As String
        ' Uses the base query unchanged.
        Return MyBase.GetViewQuery()
    End Function

#End Region

End Class
