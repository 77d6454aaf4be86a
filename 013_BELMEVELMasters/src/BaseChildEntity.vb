''' <summary>
''' SystemLib Component
''' </summary>
''' <remarks>
''' BaseChildEntity
''' </remarks>
<Serializable()> _
Public MustInherit Class BaseChildEntity : Inherits BaseEntity : Implements IBaseChildEntity
	''' <summary>
	''' Binds the new entity to the given view and row right after the base constructor runs; being
	''' Protected, only subclasses can build an entity from an existing row.
	''' </summary>
	Protected Sub New(ByVal _view As BaseView, ByVal row As DataRow)
		MyBase.New()
		Bind(_view, row)
	End Sub


	''' <summary>
	''' Leaves the entity unbound, with no view or row attached.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal _view As BaseView)
		MyBase.New()
		' Binds to the view with Nothing as the row.
		Bind(_view, Nothing)
	End Sub

#Region "Properties"
	''' <summary>
	''' Reads and writes go straight through to the list held by BaseEntity, so both see the same
	''' list.
	''' </summary>
	Public Overrides Property ErrorMessages() As System.Collections.ArrayList
		Get
			Return MyBase.ErrorMessages
		End Get
		Set(ByVal Value As System.Collections.ArrayList)
			MyBase.ErrorMessages = Value
		End Set
	End Property

	''' <summary>
	''' Always reads False, and the setter stores nothing.
	''' </summary>
	Public Property IsDelete() As Boolean Implements IBaseChildEntity.IsDelete
		Get
			Return False
		End Get
		Set(ByVal Value As Boolean)
		End Set
	End Property

#End Region

#Region "Public methods"
	''' <summary>
	''' Takes the parent's id and does nothing unless a subclass overrides it.
	''' </summary>
	Public Overridable Sub Save(ByVal parentId As Integer) Implements IBaseChildEntity.Save
	End Sub

	Public Overridable Function IsValid() As Boolean Implements IBaseChildEntity.IsValid
		' A child entity reports invalid unless a subclass overrides this.
		Return False
	End Function

       Public Overridable Sub Delete() Implements IBaseChildEntity.Delete
       End Sub

       ''' <summary>
       ''' Declared Overridable and bound to IBaseEntity.GetXML, so a call made through the
       ''' interface reaches the subclass override.
       ''' </summary>
       Public Overridable Function GetXML() As String Implements IXML.GetXML
           Return ""
       End Function

       ''' <summary>The XML of a record: its row.</summary>
       Protected Function GetXML(ByVal entity As BaseEntity) As String
           ' Builds the XML from the given entity through RowXML, not from this instance.
           Return RowXML(entity)
       End Function

       Public Overridable Function GetXElement() As System.Xml.Linq.XElement Implements IXML.GetXElement
           Return Nothing
       End Function

       Public Overridable Function LoadXML(ByVal doc As String) As Boolean Implements IXML.LoadXML
           Return False
       End Function

#End Region
   End Class
