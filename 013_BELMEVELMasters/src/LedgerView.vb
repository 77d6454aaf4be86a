''' <summary>
''' The Ledger records (Ledger table, key ID); hands out new Ledger entities.
''' </summary>
<Serializable()> _
Public Class LedgerView
    Inherits BaseMasterView
    Implements ILedgerView

    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("Ledger", "ID", bLoadAllData)
    End Sub

    Public Sub New()
        MyBase.New("Ledger", "ID")
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New("Ledger", "ID", sFilter)
    End Sub

    ''' <summary>The ledger with that id; Nothing when there is none.</summary>
    Public Function Find(ByVal id As Integer) As Ledger
        Return TryCast(GetByPrimaryKey(id), Ledger)
    End Function

    Public Function CreateLedger() As ILedger Implements ILedgerView.CreateLedger
        Return New Ledger(Me)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New Ledger(Me, row)
    End Function
End Class
