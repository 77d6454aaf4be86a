''' <summary>
''' Models a single alias record of a stock item, held in an AliasStockItemView that builds
''' instances from data rows through GetEntityFromDataRow. Both constructors delegate to
''' BaseAliasEntity with the view and an optional row. View and Text expose the base fields m_view
''' and m_text under IAliasStockItem, and GetXML writes an AliasStockItem element.
''' </summary>
<Serializable()> Public Class AliasStockItem
Inherits BaseAliasEntity
Implements IAliasStockItem

#Region "Constructors"
   Public Sub New(ByVal _view As AliasStockItemView, ByVal row As DataRow)
       MyBase.New(_view, row)
   End Sub

   ''' <summary>
   ''' Supplies Nothing as the row, so no data backs the new entity.
   ''' </summary>
   Public Sub New(ByVal _view As AliasStockItemView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasStockItemView Implements IAliasStockItem.View
	Get
		Return m_view
	End Get
End Property

   Public Property Text() As String Implements IAliasStockItem.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)

       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasStockItem.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

''' <summary>
''' Routes the inherited m_view through a local typed as AliasStockItemView, returning it as
''' IBaseView.
''' </summary>
Protected Overrides Function GetView() As IBaseView
	Dim aView As AliasStockItemView
	aView = m_view
	Return aView
End Function

''' <summary>
''' Result carries only the AliasStockItem start and end tags; capacity 1000 only presizes the
''' buffer.
''' </summary>
Public Overrides Function GetXML() As String
	Dim sb As New System.Text.StringBuilder(1000)
	sb.Append("<AliasStockItem >")

	sb.Append("</AliasStockItem>")
	Return sb.ToString

   End Function

#Region "Command Part"
#End Region
End Class
