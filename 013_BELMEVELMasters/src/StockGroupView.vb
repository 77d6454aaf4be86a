' Loads rows from the stock group table, keyed on its ID column, and hands them out as StockGroup
' entities bound to this view. Every constructor ends in the same base call with that table and
' key.
Imports valnotec.TPPIAPI
Imports belmevel.BELMEVELDebug

#Region "StockGroup View"
<System.Serializable()> Public Class StockGroupView
	Inherits BaseMasterView
	Implements IStockGroupView

#Region "Constructors"
	Public Sub New(ByVal bLoadAllData As Boolean)
		MyBase.New(TableNames.cTableName_StockGroup, "ID")
	End Sub
	Public Sub New()
		Me.New(True)
	End Sub
	Public Sub New(ByVal sFilter As String)
		Me.New()
	End Sub
#End Region 'Constructors
#Region "Public Methods & Properties"
	Public Function CreateStockGroup() As IStockGroup Implements IStockGroupView.CreateStockGroup
		Return New StockGroup(Me)
	End Function

	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		Return MyBase.GetByPrimaryKey(id)
	End Function

	Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
		Return MyBase.GetByRemoteID(remoteID)
	End Function

	''' <summary>
	''' Wraps a loaded row in a StockGroup tied to this view, while CreateStockGroup builds an
	''' unsaved one.
	''' </summary>
	Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
		Return New StockGroup(Me, row)
	End Function

#Region "Overrides for XML"
	Public Overloads Function GetXML() As String
		Return MyBase.GetXml
	End Function

#End Region 'Overrides for XML
#End Region 'Public Methods & Properties
End Class

#End Region 'StockGroup View
