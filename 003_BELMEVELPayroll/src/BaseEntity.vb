#Region " Imports "

#Region " Standard "

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms


#End Region

#Region " BELMEVEL "

Imports BELMEVEL.Base.Helper
Imports BELMEVEL.Base

#End Region

#End Region

#Region " BaseEntity class "

''' <summary>
''' Root of all entities. It implements INotifyPropertyChanged for binding and IComparable for
''' sorting.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseEntity
    Implements IBaseEntity, INotifyPropertyChanged, IComparable

#Region " Events "

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub FirePropertyChanged(ByVal propertyName As String)

    End Sub

#End Region

#Region " Constructors "

    Public Sub New()


    End Sub

#End Region

#Region " Variables "

    Private _isSaving As Boolean

#End Region

#Region " Properties "

    ''' <summary>
    ''' The setter is Friend, so only this assembly can mark an entity as saving.
    ''' </summary>
    Public Property IsSaving() As Boolean Implements IBaseEntity.IsSaving
        Get
            Return _isSaving
        End Get
        Friend Set(ByVal value As Boolean)
            _isSaving = value
        End Set
    End Property

    Public Overridable Property ErrorMessages() As ArrayList Implements IBaseEntity.ErrorMessages

    Public ReadOnly Property GUID() As String Implements IBaseEntity.GUID


    Public Overridable ReadOnly Property PrimaryKey() As Integer Implements IBaseEntity.PrimaryKey

    Public ReadOnly Property IsAddMode() As Boolean
        Get


        End Get
    End Property

    ''' <summary>
    ''' UDF is indexed by name. The getter returns Nothing and the setter keeps nothing.
    ''' </summary>
    Public Property UDF(ByVal name As String) As Object Implements IBaseEntity.UDF
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    Private _name As String

    Public Property Name() As String Implements IBaseEntity.Name
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    ''' <summary>
    ''' The key other companies know this entity by; entities that sync override it.
    ''' </summary>
    Public Overridable ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID
        Get
            Return GUID
        End Get
    End Property

    ''' <summary>
    ''' The entity itself when it is a master entity, else Nothing.
    ''' </summary>
    Public ReadOnly Property MasterInterface() As IBaseMasterEntity Implements IBaseEntity.MasterInterface
        Get
            Return TryCast(Me, IBaseMasterEntity)
        End Get
    End Property


#End Region

#Region " Methods "

    Public Function GetLastError() As String

    End Function

    ''' <summary>
    ''' IComparable passes Object, so any type can arrive here.
    ''' </summary>
    Public Function CompareTo(ByVal compareToEntity As Object) As Integer Implements IComparable.CompareTo

    End Function


    Protected Overridable Function GetView() As IBaseView

    End Function


    Protected Overridable Sub SetDefault()

    End Sub


    Protected Sub LoadSingleRowFromDatabase(ByVal iPrimaryKey As Integer)

    End Sub

#End Region

#Region " Dispose Implmentation "

    ''' <summary>
    ''' Subclasses override this overload to release resources. The public Dispose is the
    ''' IDisposable entry point.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

    End Sub

    ''' <summary>
    ''' Callers may call this more than once, as IDisposable allows, so cleanup must tolerate repeat
    ''' calls.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose


    End Sub
#End Region

#Region " Methods "

    Public Function RegExValidator(ByVal value As String, ByVal expression As String) As Boolean

    End Function

#End Region

End Class

#End Region
