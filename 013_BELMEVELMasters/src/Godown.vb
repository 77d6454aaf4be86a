' Represents a godown master record as an entity bound to a GodownView, which supplies its backing
' view through the base class. The public members follow one pattern: Save, IsValid and Delete
' each hand off to a private worker (InternalSave, InternalIsValid, HasPermissionToDelete), so a
' change to their rules belongs in those workers. Alias child rows are reached through
' CreateAliasRow and the Alias view. XML round-tripping goes through the GetXML and LoadXML
' overrides.
Imports BELMEVEL.Interfaces
Imports System.Xml

<Serializable()> _
Public Class Godown
    Inherits BaseMasterEntity
    Implements IGodown

#Region " Constructors "

    ''' <summary>
    ''' Casts the typed view up to BaseView so that the single-argument base constructor receives
    ''' it.
    ''' </summary>
    Public Sub New(ByVal _view As GodownView, ByVal row As DataRow)

        MyBase.New(DirectCast(_view, BaseView))

    End Sub

    Public Sub New(ByVal _view As GodownView)

        MyBase.New(_view)

    End Sub
    Public Sub New()

        ' Passes Nothing as the view, so the godown starts without any GodownView attached.
        MyBase.New(Nothing)

    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Returns the view the base class holds, exposed through the godown view interface.
    ''' </summary>
    Public ReadOnly Property View() As IGodownView Implements IGodown.View
        Get
            Return MyBase.BaseView

        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID, IGodown.RemoteID
        Get

        End Get
    End Property

    ''' <summary>
    ''' Private and not part of IGodown, so only code inside this class can reach it.
    ''' </summary>
    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property Address() As String Implements IGodown.Address
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property CostCentre() As ICostCentre Implements IGodown.CostCentre
        Get

        End Get
        Set(ByVal Value As ICostCentre)

        End Set
    End Property

    Public Property DoNotAllowStorageOfMaterials() As Boolean Implements IGodown.DoNotAllowStorageOfMaterials
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property GodownName() As String Implements IGodown.GodownName
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property ParentGodown() As IGodown Implements IGodown.ParentGodown
        Get

        End Get
        Set(ByVal Value As IGodown)

        End Set
    End Property

    Private Property ParentGodownID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' Declared Overloads, so it sits beside a base-class RefreshID by signature instead of
    ''' overriding it.
    ''' </summary>
    Public Overloads Property RefreshID() As eRefreshID
        Get

        End Get
        Set(ByVal Value As eRefreshID)

        End Set
    End Property

    Public Overloads Property Childs() As String
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Delete only runs the delete-permission check. Save and IsValid below follow the same
    ''' hand-off to private workers.
    ''' </summary>
    Public Overrides Sub Delete()

        HasPermissionToDelete()

    End Sub

    Public Overrides Function IsValid() As Boolean

        Return InternalIsValid()

    End Function

    Public Overrides Sub Save()

        ' The Boolean that InternalSave returns is discarded here.
        InternalSave()

    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IGodown.SaveAs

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

    Protected Overrides Sub SetDefault()

    End Sub

    Private Function InternalIsValid() As Boolean


    End Function

    Private Function InternalSave() As Boolean


    End Function

    Protected Overrides Function GetView() As IBaseView


    End Function

#End Region

#Region " Child object factories "

    ''' <summary>
    ''' Factory for a new alias row of this godown. Alias exposes the view that holds those rows.
    ''' </summary>
    Public Function CreateAliasRow() As IAliasGodown Implements IGodown.CreateAliasRow
    End Function
    Public ReadOnly Property [Alias]() As IAliasGodownView Implements IGodown.Alias
        Get

        End Get
    End Property

#End Region

#Region " IDisposable Members "

    ''' <summary>
    ''' Follows the Dispose(disposing) pattern: disposing is True for an explicit Dispose call and
    ''' False when called from a finalizer.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)


    End Sub

#End Region

End Class
