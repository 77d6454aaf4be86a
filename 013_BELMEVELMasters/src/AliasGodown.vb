''' <summary>
''' Models an alias row belonging to a godown and lives inside an AliasGodownView, which
''' instantiates it from data rows through GetEntityFromDataRow. The two constructors differ only in
''' whether a row is supplied to BaseAliasEntity. View and Text surface the base fields m_view and
''' m_text, and GetXML writes an AliasGodown element.
''' </summary>
<Serializable()> Public Class AliasGodown
   Inherits BaseAliasEntity
       Implements IAliasGodown


#Region "Constructors"
   Public Sub New(ByVal _view As AliasGodownView, ByVal row As DataRow)
       MyBase.New(_view, row)
   End Sub

   ''' <summary>
   ''' Row argument is Nothing, giving an entity with no loaded data.
   ''' </summary>
   Public Sub New(ByVal _view As AliasGodownView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasGodownView Implements IAliasGodown.View
       Get
           Return m_view
       End Get
   End Property

   Public Property Text() As String Implements IAliasGodown.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)
       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasGodown.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

   ''' <summary>
   ''' Narrows m_view to AliasGodownView through a typed local, then returns it as IBaseView.
   ''' </summary>
   Protected Overrides Function GetView() As IBaseView
       Dim aView As AliasGodownView
       aView = m_view
       Return aView
   End Function

   Public Overrides Function GetXML() As String
       Dim sb As New System.Text.StringBuilder(1000)
       sb.Append("<AliasGodown >")

       sb.Append("</AliasGodown>")
       Return sb.ToString

   End Function

#Region "Command Part"
#End Region
End Class
