''' <summary>
''' Models one alias row of a sales person, held in an AliasSalesPersonView that builds instances
''' from rows via GetEntityFromDataRow. BaseAliasEntity receives the view and an optional row from
''' the two constructors. View and Text expose the base fields m_view and m_text under
''' IAliasSalesPerson, and GetXML writes an element named after the class.
''' </summary>
<Serializable()> Public Class AliasSalesPerson
Inherits BaseAliasEntity
	Implements IAliasSalesPerson

#Region "Constructors"
Public Sub New(ByVal _view As AliasSalesPersonView, ByVal row As DataRow)
	MyBase.New(_view, row)
End Sub

   ''' <summary>
   ''' Row is Nothing here, so the entity starts without loaded data.
   ''' </summary>
   Public Sub New(ByVal _view As AliasSalesPersonView)
       MyBase.New(_view, Nothing)
   End Sub

#End Region

   Public ReadOnly Property View() As IAliasSalesPersonView Implements IAliasSalesPerson.View
       Get
           Return m_view
       End Get
   End Property

   Public Property Text() As String Implements IAliasSalesPerson.Text
       Get
           Return m_text
       End Get
       Set(ByVal Value As String)
       End Set
   End Property

   Public Function Contains(ByVal name As String) As Boolean Implements IAliasSalesPerson.Contains

   End Function

   Public Overrides Sub Save(ByVal Id As Integer)

   End Sub

   Public Overrides Function IsValid() As Boolean

   End Function

''' <summary>
''' Routes m_view through a local typed as AliasSalesPersonView, then returns it as IBaseView.
''' </summary>
Protected Overrides Function GetView() As IBaseView
	Dim aView As AliasSalesPersonView
	aView = m_view
	Return aView
End Function

Public Overrides Function GetXML() As String
	Dim sb As New System.Text.StringBuilder(1000)
	sb.Append("<AliasSalesPerson >")

	sb.Append("</AliasSalesPerson>")
	Return sb.ToString

   End Function

#Region "Command Part"
#End Region
End Class
