' Declares the child view for a stock item's aliases; its constructors ignore the owner and give
' the base no owner, table or key, and its query, owner column and row conversion all return empty
' values, so it yields no alias records.
Imports BELMEVEL.Masters.Interfaces

<Serializable()> _
Public Class AliasStockItemView : Inherits BaseChildView : Implements IAliasStockItemView
	Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
		MyBase.New(DirectCast(Nothing, BaseEntity), "", "")
	End Sub

	Public Sub New(ByVal owner As StockItem)
		MyBase.New(DirectCast(Nothing, BaseEntity), "", "")
	End Sub

	Public Sub New()
		MyBase.New(DirectCast(Nothing, BaseEntity), "", "")
	End Sub

	Public Overrides ReadOnly Property OwnerEntityFieldName() As String
		Get
			Return ""
		End Get
	End Property

	Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
		Return Nothing
	End Function

	Protected Overrides Function GetViewQuery() As String
		Return ""
	End Function
End Class
