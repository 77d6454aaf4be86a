''' <summary>
''' Collects alias entries under one Ledger and creates an AliasLedger for a row; all constructors
''' forward to BaseChildView, the first with the load-all flag.
''' </summary>
<Serializable()> Public Class AliasLedgerView
Inherits BaseChildView
   Implements IAliasLedgerView


#Region "Constructors"
   Public Sub New(ByVal owner As Ledger, ByVal bLoadAllData As Boolean)
       MyBase.New(owner, Nothing, Nothing, bLoadAllData)
   End Sub
   Public Sub New(ByVal owner As Ledger)
       MyBase.New(owner, Nothing, Nothing)
   End Sub
Public Sub New()
	MyBase.New(Nothing, Nothing, Nothing)
End Sub
#End Region

   Public Overrides ReadOnly Property OwnerEntityFieldName() As String
	Get
	End Get
End Property

   ''' <summary>
   ''' Giving the entity Me keeps its View pointing at this collection.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasLedger(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

   End Class
