''' <summary>
''' Wraps one alias row of a stock group for an AliasStockGroupView, which instantiates it from rows
''' via GetEntityFromDataRow. The two constructors pass the view and an optional row to
''' BaseAliasEntity. View and Text surface that base class's m_view and m_text, and GetXML
''' serialises the entity as an element named after the class.
''' </summary>
<Serializable()> Public Class AliasStockGroup
Inherits BaseAliasEntity
	Implements IAliasStockGroup

#Region "Constructors"
Public Sub New(ByVal _view As AliasStockGroupView, ByVal row As DataRow)
	MyBase.New(_view, row)
End Sub

   ''' <summary>
   ''' Row argument is Nothing, giving an entity without loaded data.
   ''' </summary>
   Public Sub New(ByVal _view As AliasStockGroupView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasStockGroupView Implements IAliasStockGroup.View
	Get
		Return m_view
	End Get
End Property

Public Property Text() As String Implements IAliasStockGroup.Text
	Get
		Return m_text
	End Get
	Set(ByVal Value As String)
	End Set
End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasStockGroup.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

''' <summary>
''' Narrows m_view to AliasStockGroupView through a typed local before returning it as IBaseView.
''' </summary>
Protected Overrides Function GetView() As IBaseView
	Dim aView As AliasStockGroupView
	aView = m_view
	Return aView
End Function

Public Overrides Function GetXML() As String
	Dim sb As New System.Text.StringBuilder(1000)
	sb.Append("<AliasStockGroup >")

	sb.Append("</AliasStockGroup>")
	Return sb.ToString

   End Function

#Region "Command Part"
#End Region


End Class
