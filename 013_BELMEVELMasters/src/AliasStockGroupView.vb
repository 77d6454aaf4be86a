''' <summary>
''' Holds the alias entries of one StockGroup and makes an AliasStockGroup for a row; constructors
''' pass owner, two Nothing values and optionally the load-all flag to BaseChildView.
''' </summary>
<Serializable()> Public Class AliasStockGroupView
   Inherits BaseChildView
	Implements IAliasStockGroupView


#Region "Constructors"
Public Sub New(ByVal owner As StockGroup, ByVal bLoadAllData As Boolean)
	MyBase.New(owner, Nothing, Nothing, bLoadAllData)
End Sub
   Public Sub New(ByVal owner As StockGroup)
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
   ''' Handing Me over keeps the entity's View pointing here.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasStockGroup(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

End Class
