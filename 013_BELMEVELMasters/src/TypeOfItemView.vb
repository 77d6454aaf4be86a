' Loads item-type rows and hands them out as TypeOfItem entities bound to this view. Its base call
' passes a table-aliases constant as the second argument, where the stock group and unit views
' pass a key column name.
Option Strict On
Imports valnotec.TPPIAPI
Imports belmevel.BELMEVELDebug

Imports System.Xml

#Region "TypeOfItem View"
<System.Serializable()> Public Class TypeOfItemView
	Inherits BaseMasterView
	Implements ITypeOfItemView

#Region "Constructors"
	Public Sub New(ByVal bLoadAllData As Boolean)
		MyBase.New(TableNames.cTableName_TypeOfItem, TableNames.cTableAliases_TypeOfItem)
	End Sub
	Public Sub New()
		Me.New(True)
	End Sub
	Public Sub New(ByVal sFilter As String)
		Me.New()
	End Sub
#End Region 'Constructors
#Region "Public Methods & Properties"
	Public Function CreateTypeOfItem() As ITypeOfItem Implements ITypeOfItemView.CreateTypeOfItem
		Return New TypeOfItem(Me)
	End Function
	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		Return MyBase.GetByPrimaryKey(id)
	End Function

	Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
		Return MyBase.GetByRemoteID(remoteID)
	End Function

	''' <summary>
	''' Turns a loaded row into a TypeOfItem tied to this view, while CreateTypeOfItem builds an
	''' unsaved one.
	''' </summary>
	Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
		Return New TypeOfItem(Me, row)
	End Function

#Region "Overrides for XML"
	Public Overloads Function GetXML() As String
		Return MyBase.GetXml
	End Function
#End Region 'Overrides for XML
#End Region 'Public Methods & Properties
End Class

#End Region 'TypeOfItem View
