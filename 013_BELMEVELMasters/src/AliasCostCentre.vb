''' <summary>
''' Wraps a single alias record of a cost centre for an AliasCostCentreView, which builds instances
''' from rows via GetEntityFromDataRow. Construction is delegated entirely to BaseAliasEntity with
''' the view and an optional row. View and Text read that base class's m_view and m_text, and GetXML
''' serialises the entity as an element named after the class.
''' </summary>
<Serializable()> Public Class AliasCostCentre
   Inherits BaseAliasEntity
       Implements IAliasCostCentre

#Region "Constructors"

   Public Sub New(ByVal _view As AliasCostCentreView, ByVal row As DataRow)
       MyBase.New(_view, row)
   End Sub

   ''' <summary>
   ''' Used when no existing row backs the entity; the base receives Nothing for it.
   ''' </summary>
   Public Sub New(ByVal _view As AliasCostCentreView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasCostCentreView Implements IAliasCostCentre.View
       Get
           Return m_view
       End Get
   End Property

   Public Property Text() As String Implements IAliasCostCentre.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)
       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasCostCentre.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

   ''' <summary>
   ''' Routes the inherited m_view through a local typed as AliasCostCentreView before returning it
   ''' as IBaseView.
   ''' </summary>
   Protected Overrides Function GetView() As IBaseView
       Dim aView As AliasCostCentreView
       aView = m_view
       Return aView
   End Function

   Public Overrides Function GetXML() As String
       Dim sb As New System.Text.StringBuilder(1000)
       sb.Append("<AliasCostCentre >")

       sb.Append("</AliasCostCentre>")
       Return sb.ToString

   End Function

#Region "Command Part"
#End Region
End Class
