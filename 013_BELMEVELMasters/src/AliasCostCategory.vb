''' <summary>
''' Represents one alias record owned by a cost category and held in an AliasCostCategoryView. The
''' view creates instances from its data rows through GetEntityFromDataRow. Both constructors hand
''' the view and row to BaseAliasEntity, whose m_view and m_text fields View and Text read back.
''' </summary>
<Serializable()> Public Class AliasCostCategory
   Inherits BaseAliasEntity
       Implements IAliasCostCategory
#Region "Constructor"
   Public Sub New(ByVal _view As AliasCostCategoryView, ByVal row As DataRow)
       MyBase.New(_view, row)
   End Sub

   ''' <summary>
   ''' Passes Nothing as the row, so the entity starts with no backing data.
   ''' </summary>
   Public Sub New(ByVal _view As AliasCostCategoryView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasCostCategoryView Implements IAliasCostCategory.View
       Get
           Return m_view
       End Get
   End Property

   Public Property Text() As String Implements IAliasCostCategory.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)
       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasCostCategory.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

   Protected Overrides Function GetView() As IBaseView
       Dim aView As AliasCostCategoryView
       aView = m_view
       Return aView
   End Function

   ''' <summary>
   ''' Writes only an empty AliasCostCategory element; the 1000-character capacity just presizes the
   ''' buffer.
   ''' </summary>
   Public Overrides Function GetXML() As String
       Dim sb As New System.Text.StringBuilder(1000)
       sb.Append("<AliasCostCategory >")

       sb.Append("</AliasCostCategory>")
       Return sb.ToString

   End Function
End Class
