' Lists the Price_List table and turns each row into a PriceList entity, with Name as the name
' column for lookups.
Imports Common
Imports TPPIAPI

<Serializable()> Public Class PriceListView
	Inherits BaseMasterView
	Implements IPriceListView


       Public Sub New(ByVal bLoadAllData As Boolean)
		MyBase.New("Price_List", "Name")
	End Sub

	Public Sub New()
		MyBase.New("Price_List", "Name")
	End Sub

	Public Sub New(ByVal sFilter As String)
           MyBase.New("Price_List", "Name")
	End Sub

       ''' <summary>
       ''' Creates a new PriceList. DO NOT try to create instances from
       ''' the constructors.
       ''' </summary>
       Public Function CreatePriceList() As IPriceList Implements  IPriceListView.CreatePriceList
           ' CreateEntity's result is narrowed to IPriceList implicitly, which throws
           ' InvalidCastException at run time if the entity does not implement it.
           Return CreateEntity()
       End Function


	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		init()
		' Passing GetPriceList here gives primary-key and remote-ID lookups the same query and
		' columns as the list itself.
		Return (GetByPrimaryKey(id, "Price_List", "Name", GetPriceList, GetType(PriceList)))
	End Function

	Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
		init()
		Return (GetByRemoteID(remoteID, "Price_List", "Name", GetPriceList, GetType(PriceList)))
	End Function

	Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity
		Return New PriceList(Me, row)

	End Function

       Protected Overrides Function GetViewQuery() As String
           Return GetPriceList()
       End Function

       Private Function GetPriceList() As String
           ' The second select adds a row with Price_List_ID -1 and five NULLs. Its six columns
           ' must line up with the first select's, and ORDER BY places it ahead of any higher ID.
           Return New String( _
           "SELECT Price_List.Price_List_ID, Price_List.Name, Price_List.Remote_ID, " & vbCrLf & _
           "Price_List.Login_ID, Price_List.Date_Modified, Price_List.AlterID " & vbCrLf & _
           "FROM Price_List" & vbCrLf & _
           "UNION" & vbCrLf & _
           "SELECT -1,NULL,NULL,NULL,NULL,NULL " & vbCrLf & _
           "ORDER BY Price_List_ID")
       End Function

End Class
