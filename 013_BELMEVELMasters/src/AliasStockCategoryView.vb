''' <summary>
''' Groups the alias entries of one StockCategory and builds an AliasStockCategory for a row;
''' constructors forward to BaseChildView, the first adding the load-all flag.
''' </summary>
<Serializable()> Public Class AliasStockCategoryView
Inherits BaseChildView
	Implements IAliasStockCategoryView


#Region "Constructors"
Public Sub New(ByVal owner As StockCategory, ByVal bLoadAllData As Boolean)
	MyBase.New(owner, Nothing, Nothing, bLoadAllData)
   End Sub
   Public Sub New(ByVal owner As StockCategory)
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
   ''' Passing Me ties the entity's View to this view.
   ''' </summary>
   Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
       Return New AliasStockCategory(Me, row)
   End Function

   Public Overrides Sub Delete()
   End Sub

End Class
