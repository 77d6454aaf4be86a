''' <summary>
''' SystemLib Component
''' </summary>
''' <remarks>
''' BaseChildView
''' </remarks>
<Serializable()> _
Public MustInherit Class BaseChildView : Inherits BaseView : Implements IBaseChildView
#Region "Data Member"


#End Region

#Region "Properties"
	''' <summary>
	''' Friend limits this to code in the same assembly, while Overridable lets each child view
	''' report its own owner.
	''' </summary>
	''' <summary>The column of the child rows that holds the owner's ID.</summary>
	Public Overridable ReadOnly Property OwnerEntityFieldName() As String Implements IBaseChildView.OwnerEntityFieldName
		Get
			Return ""
		End Get
	End Property

	Friend Overridable ReadOnly Property OwnerEntity() As IBaseEntity Implements IBaseChildView.OwnerEntity
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity
		Return Nothing
	End Function

#End Region

#Region "Constructors"
	' This constructor call the Base Constructor with additonal parameters
	' which make  specify if you wish to Load All Column in Views or only Primary Key
	Public Sub New(ByVal owner As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
		MyBase.New(owner, sTableName, sPrimaryKeyFieldName, bLoadAllData)

	End Sub

	' This overload of constructor only take Primary key of the table
	''' <summary>A child view whose table and query come from the derived view.</summary>
	Public Sub New(ByVal owner As BaseEntity)
		MyBase.New(owner, "", "")
	End Sub

	Public Sub New()
		MyBase.New("", "")
	End Sub

	Public Sub New(ByVal owner As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
		MyBase.New(owner, sTableName, sPrimaryKeyFieldName)
	End Sub

#End Region

#Region "Public Methods"
	Public Function IsValid() As Boolean Implements IBaseChildView.IsValid
		Return False
	End Function

	''' <summary>Saves the records this view has made (ChildList) under the owner parentID.</summary>
	Public Sub Update(ByVal parentID As Integer) Implements IBaseChildView.Update
		For Each child As IBaseChildEntity In ChildList
			child.Save(parentID)
		Next
	End Sub

	Public Overridable Sub Delete() Implements IBaseChildView.Delete
	End Sub

#End Region

#Region "Protected Methods"
	''' <summary>The rows of the owner (OwnerEntityFieldName holds the owner's key).</summary>
	Protected Overrides Function GetViewQuery() As String
		Dim query As String = MyBase.GetViewQuery()
		If Owner IsNot Nothing AndAlso OwnerEntityFieldName <> "" Then query &= " WHERE " & OwnerEntityFieldName & " = " & Owner.PrimaryKey
		Return query
	End Function

	''' <summary>
	''' Chaining keeps the BaseView disposal in the path for every child view that inherits
	''' this.
	''' </summary>
	Public Overrides Sub Dispose()
		MyBase.Dispose()
	End Sub
#End Region
End Class
