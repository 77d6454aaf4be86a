' Represents one manufacturer row and reads and writes its fields through GetColumnValue and
' SetColumnValue. Saving first checks that the name is not blank and then pushes the entity into
' the view with UpdateBaseView. A failed check throws before the view is touched. DeleteByID works
' on any key in the same view, not only this instance: it looks up the row, captures its entity
' and then deletes it.
Imports BELMEVEL.Interfaces
Imports System.Xml

<Serializable()> _
Public Class Manufacturer
    Inherits BaseMasterEntity
    Implements IManufacturer

#Region " Constructors "

    Public Sub New(ByVal _view As ManufacturerView, ByVal row As DataRow)

        MyBase.New(_view, row)

    End Sub

    Public Sub New(ByVal _view As ManufacturerView)

        MyBase.New(_view)

    End Sub
    Public Sub New()

        ' With no view given, a fresh ManufacturerView is created, and it does not load all data
        ' up front.
        MyBase.New(New ManufacturerView())

    End Sub

#End Region

#Region " Public Properties "

    Public ReadOnly Property View() As IManufacturerView Implements IManufacturer.View
        Get
            Return CType(m_view, IManufacturerView)

        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID, IManufacturer.RemoteID
        Get
            ' The second argument is the fallback value, so CStr receives "" instead of an absent
            ' value.
            Return CStr(GetColumnValue("RemoteID", ""))

        End Get
    End Property

    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property Name() As String Implements IManufacturer.Name
        Get
            Return CStr(GetColumnValue("Name", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("Name", Value)
        End Set
    End Property

    Public Property Description() As String Implements IManufacturer.Description
        Get
            Return CStr(GetColumnValue("Description", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("Description", Value)
        End Set
    End Property

#End Region

#Region " Public Methods "


    Public Overrides Sub Delete()
        HasPermissionToDelete()
    End Sub

    Public Overrides Function IsValid() As Boolean

        Return InternalIsValid()

    End Function

    Public Overrides Sub Save()

        InternalSave()

    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IManufacturer.SaveAs


    End Sub

#End Region

#Region " Private Methods "

    Private Sub HasPermissionToSave()


    End Sub
    Private Sub HasPermissionToDelete()


    End Sub


    Public Overrides Function GetXML() As String


    End Function
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function


    Private Function InternalIsValid() As Boolean
        ' A name made only of spaces fails: "   " trims to "", so the check yields False.
        Return Name.Trim <> ""

    End Function

    Private Function InternalSave() As Boolean
        ' IsValid is the overridable public check, so an override in a subclass also governs
        ' saving.
        If Not IsValid() Then Throw New ApplicationException("The manufacturer needs a name.")
        ' This line runs only after validation passes. Save ignores the Boolean returned below.
        m_view.UpdateBaseView(Me)
        Return True

    End Function

    Protected Overrides Function GetView() As IBaseView
        Return m_view

    End Function



#End Region



#Region " Key, alias and delete by key (manufacturer screen) "
    ''' <summary>The manufacturer's key.</summary>
    Public ReadOnly Property Code() As Integer Implements IManufacturer.Code
        Get
            ' The code is the entity's primary key and has no setter.
            Return PrimaryKey
        End Get
    End Property

    Public Property AliasName() As String Implements IManufacturer.AliasName
        Get
            Return CStr(GetColumnValue("AliasName", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("AliasName", value)
        End Set
    End Property

    ''' <summary>Deletes the manufacturer with this key from the company (nothing when there is none).</summary>
    Public Sub DeleteByID(ByVal id As Integer) Implements IManufacturer.DeleteByID
        ' Uses this entity's view, so the key is looked up in the same manufacturer table.
        Dim v As BaseView = CType(GetView(), BaseView)
        Dim row As DataRow = v.GetDataRowByPrimaryKey(id)
        If row Is Nothing Then Return
        ' The entity is taken before row.Delete because the current values of a deleted DataRow
        ' can no longer be read.
        Dim entity As IBaseEntity = v.GetEntity(row)
        row.Delete()
        ' Passes the captured entity so the view can write the deletion back.
        v.UpdateBaseView(entity)
    End Sub
#End Region

End Class
