' Loads unit-of-measure rows, keyed on iUnitOfMeasureID, and hands them out as UnitOfMeasure
' entities bound to this view. Besides the standard lookups, it offers a two-column list of IDs
' and symbols.
Imports valnotec.TPPIAPI
Imports belmevel.BELMEVELDebug
#Region "UnitOfMeasure View"
<System.Serializable()> Public Class UnitOfMeasureView
	Inherits BaseMasterView
	Implements IUnitOfMeasureView

#Region "Constructors"
	Public Sub New(ByVal bLoadAllData As Boolean)
		MyBase.New(TableNames.cTableName_UnitOfMeasure, "iUnitOfMeasureID")
	End Sub
	Public Sub New()
		Me.New(True)
	End Sub
	Public Sub New(ByVal sFilter As String)
		Me.New()
	End Sub
#End Region 'Constructors
#Region "Public Methods & Properties"
	''' <summary>The units (ID, Sym), by symbol, for unit lists.</summary>
	Public Function getUnitOfMeasureList() As DataTable Implements IUnitOfMeasureView.getUnitOfMeasureList
		' Runs its own SQL query: iUnitOfMeasureID is renamed to ID and sSymbol to Sym, and the
		' rows are sorted by symbol text.
		Return GetDataTable("SELECT iUnitOfMeasureID AS ID, sSymbol AS Sym FROM " & TableNames.cTableName_UnitOfMeasure & " ORDER BY sSymbol")
	End Function
	Public Function CreateUnitOfMeasure() As IUnitOfMeasure Implements IUnitOfMeasureView.CreateUnitOfMeasure
		Return New UnitOfMeasure(Me)
	End Function
	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
		Return MyBase.GetByPrimaryKey(id)
	End Function

	Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
		Return MyBase.GetByRemoteID(remoteID)
	End Function

	''' <summary>
	''' Wraps a loaded row in a UnitOfMeasure tied to this view.
	''' </summary>
	Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
		Return New UnitOfMeasure(Me, row)
	End Function

#Region "Overrides for XML"
	Public Overloads Function GetXML() As String
		Return MyBase.GetXml
	End Function
#End Region 'Overrides for XML
#End Region 'Public Methods & Properties
   End Class

#End Region 'UnitOfMeasure View
