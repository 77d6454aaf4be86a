Imports Common
Imports TPPIAPI

''' <summary>
''' View over the PriceList table with Name as its name column. Use CreatePriceLevel or the
''' lookup methods to get entities rather than building PriceLevel directly.
''' </summary>
<Serializable()> Public Class PriceLevelView
	Inherits BaseMasterView
	Implements IPriceLevelView

	Public Sub New(ByVal bLoadAllData As Boolean)
		MyBase.New("PriceList", "Name")
	End Sub

	Public Sub New()
		MyBase.New("PriceList", "Name")
	End Sub

	Public Sub New(ByVal sFilter As String)
		MyBase.New("PriceList", "Name")
		' Filter is set only after the base constructor has run.
		Me.Filter = sFilter
	End Sub

	''' <summary>
	''' Creates a new PriceLevel. DO NOT try to create instances from
	''' the constructors.
	''' </summary>
	Public Function CreatePriceLevel() As IPriceLevel Implements IPriceLevelView.CreatePriceLevel
		Return CreateEntity()
	End Function

	''' <summary>
	''' Gets a Price Level by its ID value
	''' </summary>
	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		' Each lookup calls init() before querying, so keep init() ahead of the keyed call.
		init()
		Return (GetByPrimaryKey(id, "PriceList", "Name"))
	End Function

	''' <summary>
	''' Gets a Price Level by its remote ID value
	''' </summary>
	Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
		init()
		Return (GetByRemoteID(remoteID, "PriceList", "Name"))
	End Function

       Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity
           Return New PriceLevel(Me, row)
       End Function

	Public Function GetXML() As String
		' Export goes through a fresh view of all the records.
		Dim view As PriceLevelView = New PriceLevelView
		Return view.BaseGetXML()
	End Function
End Class
