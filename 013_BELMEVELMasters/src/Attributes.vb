' Models the master Attributes record, the top of a tree whose categories (AttributeCategory) each
' hold detail values. A record wraps a row of an AttributesView, is made over the view alone, or
' is made with no view. Categories are reached through Category and added through
' CreateCategoryRow. Besides Save and Delete, the record offers SaveAs under a new name and an XML
' form through GetXML, GetXElement and LoadXML.
Imports System.Xml.Linq

<Serializable()> _
Public Class Attributes

    Inherits BaseMasterEntity
    Implements IAttributes

    Public Sub New(ByVal _view As AttributesView, ByVal row As DataRow)
        MyBase.New(_view, row)

    End Sub

    Public Sub New(ByVal _view As AttributesView)
        MyBase.New(_view)

    End Sub

    ''' <summary>
    ''' Passes Nothing as the view, so a record made this way starts outside any AttributesView.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)

    End Sub

    ''' <summary>
    ''' Auto-implemented, so the description is held in a field of this object, not in its DataRow.
    ''' </summary>
    Public Property Description() As String Implements IAttributes.Description

    Public ReadOnly Property ColumnName() As String Implements IAttributes.ColumnName
        Get

        End Get
    End Property

    Public Property Name() As String Implements IAttributes.Name
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public ReadOnly Property RemoteID() As String Implements IAttributes.RemoteID
        Get

        End Get
    End Property

    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public ReadOnly Property View() As IAttributesView Implements IAttributes.View
        Get

        End Get
    End Property

    Protected Overrides Function GetView() As IBaseView

    End Function

    Public Overrides Sub Delete()

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Public Overrides Sub Save()

    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IAttributes.SaveAs

    End Sub

    Private Sub HasPermissionToSave()

    End Sub

    Private Sub HasPermissionToDelete()

    End Sub

    Private Function GetAttributeCategoryList() As XElement

    End Function

    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function GetXElement() As XElement

    End Function

    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function

    Private Sub DeleteUnUsedCategories(ByVal pKey As Integer)

    End Sub

    Private Sub SetColumnName()

    End Sub

    Private Function ColumnNo() As Short

    End Function

    Private Function IsEmptyColumn() As Boolean

    End Function

    Public ReadOnly Property Category() As IAttributeCategoryView Implements IAttributes.Category
        Get

        End Get
    End Property

    Public Function CreateCategoryRow() As IAttributeCategory Implements IAttributes.CreateCategoryRow

    End Function

End Class
