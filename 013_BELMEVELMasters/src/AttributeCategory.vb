' Models an attribute category and the view that holds the categories of one Attributes record.
' Each category exposes its own view of AttributeCategoryDetails through CategoryDetails and adds
' to it through CreateCategoryDetailsRow, which gives a record, category and detail tree. An
' entity is built over a DataRow that its view already holds, or over the view alone when no row
' is given. The view's constructors take the owning Attributes record, with an optional flag for
' loading all rows at once.
Imports System.Xml.Linq

<Serializable()>
Public Class AttributeCategory
    Inherits BaseChildEntity
    Implements IAttributeCategory

    Public Sub New(ByVal _view As AttributeCategoryView, ByVal row As DataRow)
        MyBase.New(_view, row)

    End Sub

    Public Sub New(ByVal _view As AttributeCategoryView)
        MyBase.New(_view)

    End Sub

    Public ReadOnly Property View() As IAttributeCategoryView Implements IAttributeCategory.View
        Get

        End Get
    End Property

    Protected Overrides Function GetView() As IBaseView

    End Function

    ''' <summary>
    ''' Auto-implemented, so the name is kept in a field of this object rather than read from its
    ''' DataRow.
    ''' </summary>
    Public Property [CategoryName]() As String Implements IAttributeCategory.CategoryName

    Public ReadOnly Property CategoryDetails() As IAttributeCategoryDetailsView Implements IAttributeCategory.CategoryDetails
        Get

        End Get
    End Property

    Public Function CreateCategoryDetailsRow() As IAttributeCategoryDetails Implements IAttributeCategory.CreateCategoryDetailsRow

    End Function

    Public Overrides Sub Save(ByVal ParentID As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Public Function Contains(ByVal Name As String) As Boolean Implements IAttributeCategory.Contains

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function GetXElement() As XElement

    End Function

    Private Function GetAttributeCategoryDetailsList() As XElement

    End Function

End Class


<Serializable()>
Public Class AttributeCategoryView
    Inherits BaseChildView
    Implements IAttributeCategoryView

    Public Sub New(ByVal owner As Attributes, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, Nothing, Nothing, bLoadAllData)

    End Sub

    Public Sub New(ByVal owner As Attributes)
        MyBase.New(owner, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Gives a view with no owning Attributes record.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get

        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity

    End Function

    Public Overrides Sub Delete()

    End Sub

End Class
