''' <summary>
''' Represents an alias record of a stock category inside an AliasStockCategoryView, which creates
''' instances from its rows through GetEntityFromDataRow. Construction is delegated to
''' BaseAliasEntity with the view and either a row or Nothing. View and Text read back the base
''' fields m_view and m_text, and GetXML returns an AliasStockCategory element.
''' </summary>
<Serializable()> Public Class AliasStockCategory
Inherits BaseAliasEntity
	Implements IAliasStockCategory

#Region "Constructors"
Public Sub New(ByVal _view As AliasStockCategoryView, ByVal row As DataRow)
	MyBase.New(_view, row)
End Sub

   ''' <summary>
   ''' Creates an entity with no data row behind it.
   ''' </summary>
   Public Sub New(ByVal _view As AliasStockCategoryView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasStockCategoryView Implements IAliasStockCategory.View
	Get
		Return m_view
	End Get
End Property

   Public Property Text() As String Implements IAliasStockCategory.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)
       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasStockCategory.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

''' <summary>
''' Converts m_view to AliasStockCategoryView via a typed local and returns it as IBaseView.
''' </summary>
Protected Overrides Function GetView() As IBaseView
	Dim aView As AliasStockCategoryView
	aView = m_view
	Return aView
End Function

Public Overrides Function GetXML() As String
	Dim sb As New System.Text.StringBuilder(1000)
	sb.Append("<AliasStockCategory >")

	sb.Append("</AliasStockCategory>")
	Return sb.ToString

   End Function

#Region "Command Part"
#End Region
End Class
