''' <summary>The interest rules (LedgerInterestDetail rows) of bill-wise allocations, by BillID.</summary>
<Serializable()> _
Public Class LedgerInterestDetailView
    Inherits BaseChildView
    Implements ILedgerInterestDetailView

    Public Sub New(ByVal owner As BaseEntity)
        ' Rows belong to the owner through the BillID column named by OwnerEntityFieldName.
        MyBase.New(owner, "LedgerInterestDetail", "LedgerInterestDetailID")
    End Sub

    Public Sub New()
        ' A view with no owner entity.
        MyBase.New(Nothing, "LedgerInterestDetail", "LedgerInterestDetailID")
    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "BillID"
        End Get
    End Property

    ''' <summary>The view that holds the rules (this one).</summary>
    Public ReadOnly Property View() As ILedgerInterestDetailView Implements ILedgerInterestDetailView.View
        Get
            ' Returns the view itself, so a caller holding only the interface reaches this same
            ' object.
            Return Me
        End Get
    End Property

    ''' <summary>The rules' rows.</summary>
    Public ReadOnly Property itsTable() As DataTable Implements ILedgerInterestDetailView.itsTable
        Get
            ' Hands out the base view's DataTable under the interface's name.
            Return DataTable
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each row gets its own LedgerInterestDetail tied to this view.
        Return New LedgerInterestDetail(Me, row)
    End Function
End Class
