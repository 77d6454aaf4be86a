' Declares a part-number alias record for a stock item and the child view that lists such aliases,
' both built on the shared alias and child-view bases. Each constructor ignores its arguments and
' passes Nothing to its base, so neither object is bound to a view, owner or row. As written,
' every property and function returns a fixed value (Nothing, an empty string or False) and Save
' does nothing, so the two types meet their interfaces without reading or writing data.
Imports System.ComponentModel
Imports BELMEVEL.Masters.Interfaces

''' <summary>
''' Business Logic
''' A part number alias for a stock item.
''' </summary>
<Serializable()> _
Public Class AliasStockItemPartNumber : Inherits BaseAliasEntity : Implements IAliasStockItemPartNumber
	''' <summary>
	''' The view and row arguments are dropped here, and BaseAliasEntity's constructors in turn pass
	''' Nothing to their own base.
	''' </summary>
	Public Sub New(ByVal _view As AliasStockItemPartNumberView, ByVal row As DataRow)
		MyBase.New(DirectCast(Nothing, IBaseView))
	End Sub
	Public Sub New(ByVal _view As AliasStockItemPartNumberView)
		MyBase.New(DirectCast(Nothing, IBaseView))
	End Sub

	Public ReadOnly Property View() As IAliasStockItemPartNumberView Implements IAliasStockItemPartNumber.View
		Get
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' Text is not connected to the base m_text Alias column: reads give an empty string and writes
	''' are discarded.
	''' </summary>
	Public Property Text() As String Implements IAliasStockItemPartNumber.Text
		Get
			Return ""
		End Get
		Set(ByVal Value As String)

		End Set
	End Property

	Private Property IsPartNo() As Boolean
		Get
			Return False
		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Function Contains(ByVal name As String) As Boolean Implements IAliasStockItemPartNumber.Contains
		Return False
	End Function


	Public Overrides Sub Save(ByVal Id As Integer)
	End Sub

	Public Overrides Function IsValid() As Boolean
		Return False
	End Function

	Protected Overrides Function GetView() As IBaseView
		Return Nothing
	End Function

	Protected Function InternalSave(ByVal parentID As Integer) As Boolean
		Return False
	End Function

	Protected Function InternalIsValid(ByVal OwnerEntity As IStockItem) As Boolean
		Return False
	End Function

	Public Overrides Function GetXML() As String
		Return ""
	End Function
End Class

<Serializable()> _
Public Class AliasStockItemPartNumberView : Inherits BaseChildView : Implements IAliasStockItemPartNumberView
	''' <summary>
	''' The owner and load flag are ignored, and the base view gets no owner, table name or key
	''' column.
	''' </summary>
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
