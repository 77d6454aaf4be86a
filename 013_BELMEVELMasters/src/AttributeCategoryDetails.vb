' Models the detail values of an attribute category and the view that holds them, one level below
' AttributeCategory, whose CategoryDetails view has this type. A detail follows the category's
' pattern: it wraps a DataRow of its view or is made over the view alone. The view's constructors
' take the owning AttributeCategory, with an optional flag for loading all rows at once.
Imports System.Xml.Linq

<Serializable()>
Public Class AttributeCategoryDetails
    Inherits BaseChildEntity
    Implements IAttributeCategoryDetails

    Public Sub New(ByVal _view As AttributeCategoryDetailsView, ByVal row As DataRow)
        MyBase.New(_view, row)

    End Sub

    Public Sub New(ByVal _view As AttributeCategoryDetailsView)
        MyBase.New(_view)

    End Sub

    ''' <summary>
    ''' Auto-implemented, so the value sits in a field of this object, not in its DataRow.
    ''' </summary>
    Public Property ChildValue() As String Implements IAttributeCategoryDetails.ChildValue

    Public ReadOnly Property View() As IAttributeCategoryDetailsView Implements IAttributeCategoryDetails.View
        Get

        End Get
    End Property

    Protected Overrides Function GetView() As IBaseView

    End Function

    Public Overrides Sub Save(ByVal ParentID As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Public Function Contains(ByVal Value As String) As Boolean Implements IAttributeCategoryDetails.Contains

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function GetXElement() As XElement

    End Function

End Class

<Serializable()>
Public Class AttributeCategoryDetailsView
    Inherits BaseChildView
    Implements IAttributeCategoryDetailsView

    Public Sub New(ByVal owner As AttributeCategory, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, Nothing, Nothing, bLoadAllData)

    End Sub

    Public Sub New(ByVal owner As AttributeCategory)
        MyBase.New(owner, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Gives a view with no owning category.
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
