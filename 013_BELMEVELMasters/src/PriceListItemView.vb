' Lists price list items joined with their price list's name and builds a Pricelistitem for each
' row, as a child view tied to its owning PriceList through Price_List_ID.
Imports Common
Imports TPPIAPI

<Serializable()> Public Class PriceListItemView
	Inherits BaseChildView
	Implements IPriceListItemView

	Public Sub New(ByVal owner As PriceList, ByVal bLoadAllData As Boolean)
		MyBase.New(owner, "Price_List_Item", "Description")
	End Sub

	Public Sub New(ByVal owner As PriceList)
		MyBase.New(owner, "Price_List_Item", "Description")
	End Sub

	Public Sub New()
		MyBase.New(Nothing, "Price_List_Item", "Description")
	End Sub

	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		init()
		' The lookup gets the same SQL text that GetViewQuery returns, so single-record and list
		' reads share one column shape.
		Return (GetByPrimaryKey(id, "Price_List_Item", "Description", GetPriceListItems, GetType(Pricelistitem)))
	End Function


	Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity
           Return New Pricelistitem(Me, row)
       End Function

       Protected Overrides Function GetViewQuery() As String
           Return GetPriceListItems()
       End Function

       Private Function GetPriceListItems() As String
           ' The LEFT JOIN keeps items whose price list is missing, with Name NULL. The UNION adds
           ' one row of ID -1 and nine NULLs, so both selects must keep ten columns in matching
           ' order. ORDER BY puts that row ahead of any item with a higher ID.
           Return New String( _
           "SELECT Price_List_Item_ID, Price_List_Item.Price_List_ID, Price_List.Name, Price_List_Item.Description, " & vbCrLf & _
           "Price_List_Item.Login_ID, Item_ID, Unit_Price, Price_List_Item.Remote_ID, " & vbCrLf & _
           "Price_List_Item.Date_Modified, Price_List_Item.AlterID " & vbCrLf & _
           "FROM Price_List_Item " & vbCrLf & _
           "LEFT JOIN Price_List " & vbCrLf & _
           "ON Price_List_Item.Price_List_ID=Price_List.Price_List_ID" & vbCrLf & _
           "UNION" & vbCrLf & _
           "SELECT -1, NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL" & vbCrLf & _
           "ORDER BY Price_List_Item_ID")
    End Function

	Public Overrides ReadOnly Property OwnerEntityFieldName() As String

		Get
			Return "Price_List_ID"
		End Get

	End Property

End Class
