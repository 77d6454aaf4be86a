' Lists the salespe table with salesperson_name as its name column, and turns each row into a
' SalesPerson through GetEntityFromDataRow.
Imports Common
Imports TPPIAPI

<Serializable()> Public Class SalesPersonView
	Inherits Basemasterview
       Implements ISalesPersonView

	Public Sub New(ByVal bLoadAllData As Boolean)
	  MyBase.New("salespe", "salesperson_name")
	End Sub

	Public Sub New()
		MyBase.New("salespe", "salesperson_name")
	End Sub

	Public Sub New(ByVal sFilter As String)
		MyBase.new("salespe", "salesperson_name")
		' Filter is assigned only after the base constructor has run with the table and name
		' column.
		Me.Filter = sFilter
	End Sub

       ''' <summary>
       ''' Creates a new SalesPerson. DO NOT try to create instances from
       ''' the constructors.
       ''' </summary>
       Public Function CreateSalesPerson() As ISalesPerson Implements  ISalesPersonView.CreateSalesPerson
           ' CreateEntity's result is narrowed to ISalesPerson implicitly, so an entity that does
           ' not implement it throws InvalidCastException here.
           Return CreateEntity()
       End Function

	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		init()
	  ' Unlike the price list views, these lookups pass only the table and name column, with no
	  ' query text or entity type.
	  Return(Getbyprimarykey(id, "salespe", "salesperson_name"))
	End Function

	Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
		init()
	  Return(Getbyremoteid(remoteId, "salespe", "salesperson_name"))
	End Function

       Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity
           Return New Salesperson(Me, row)
       End Function

	Public Function GetXML() As String
		' Export goes through a fresh view of all the records.
		Dim view As SalesPersonView = New SalesPersonView
		Return view.BaseGetXML()
	End Function
End Class
