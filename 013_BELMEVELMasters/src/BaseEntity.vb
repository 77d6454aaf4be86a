Imports BELMEVEL.Masters.Constants
Imports System.ComponentModel
Imports BELMEVEL.Masters.Interfaces

''' <summary>
''' Root of all records. SerializableAttribute is not inherited, so every derived entity and
''' view must repeat it, or binary serialization of that subclass fails.
''' </summary>
<Serializable()> _
Public MustInherit Class BaseEntity : Implements IComparable, IBaseEntity, INotifyPropertyChanged
#Region "Constructors"
    Public Sub New()

    End Sub
#End Region

#Region "Data Member"
    ''' <summary>The view the record belongs to.</summary>
    <NonSerialized()> Protected Friend m_view As BaseView
    ''' <summary>The row that holds the record's columns.</summary>
    <NonSerialized()> Protected Friend m_row As DataRow
    Private mLoaded As Boolean
    Private mEntityHasChanged As Boolean

    ''' <summary>The view the record belongs to (same as m_view).</summary>
    Protected Friend ReadOnly Property mView() As BaseView
        Get
            Return m_view
        End Get
    End Property

    Public ReadOnly Property View() As IBaseView
        Get
            Return m_view
        End Get
    End Property

    ''' <summary>The object that holds the record's working values: its view.</summary>
    Protected ReadOnly Property Entity() As Object
        Get
            Return m_view
        End Get
    End Property

    ''' <summary>The record's row (Nothing until a column is set or a row is loaded).</summary>
    Public ReadOnly Property Row() As DataRow
        Get
            Return m_row
        End Get
    End Property

    ''' <summary>True once a column value has been changed since loading or saving.</summary>
    Public Property EntityHasChanged() As Boolean
        Get
            Return mEntityHasChanged
        End Get
        Set(ByVal value As Boolean)
            mEntityHasChanged = value
        End Set
    End Property

    ''' <summary>The thread the record is used on, for the exception log.</summary>
    Protected ReadOnly Property ThreadId() As Integer
        Get
            Return Threading.Thread.CurrentThread.ManagedThreadId
        End Get
    End Property

    Friend Sub MarkAsLoaded()
        mLoaded = True
        mEntityHasChanged = False
    End Sub

    Friend Sub SetView(ByVal view As BaseView)
        m_view = view
    End Sub

    ''' <summary>Binds the record to its view and row (either may be Nothing).</summary>
    Protected Sub Bind(ByVal view As BaseView, ByVal row As DataRow)
        m_view = view
        m_row = row
    End Sub

    ''' <summary>
    ''' The value of a column of the record's row; defaultValue when there is no row, no such
    ''' column or the value is NULL.
    ''' </summary>
    Protected Friend Function GetColumnValue(ByVal column As String, Optional ByVal defaultValue As Object = Nothing) As Object
        If m_row Is Nothing OrElse column Is Nothing OrElse m_row.RowState = DataRowState.Deleted Then Return defaultValue
        If Not m_row.Table.Columns.Contains(column) Then Return defaultValue
        Dim value As Object = m_row(column)
        If IsDBNull(value) Then Return defaultValue
        Return value
    End Function

    ''' <summary>
    ''' Sets a column of the record's row (a new row of the view when the record has none yet;
    ''' a column the table lacks is added) and marks the record changed.
    ''' </summary>
    Protected Friend Sub SetColumnValue(ByVal column As String, ByVal value As Object)
        If m_row Is Nothing Then
            m_row = If(m_view IsNot Nothing, m_view.CreateRow(), New DataTable().NewRow())
        End If
        If Not m_row.Table.Columns.Contains(column) Then m_row.Table.Columns.Add(column, GetType(Object))
        m_row(column) = If(value Is Nothing, DBNull.Value, value)
        mEntityHasChanged = True
    End Sub

    Protected Function FieldValue(ByVal column As String) As Object
        Return GetColumnValue(column)
    End Function

    Protected Sub SetFieldValue(ByVal column As String, ByVal value As Object)
        SetColumnValue(column, value)
    End Sub


#End Region

#Region "Events"
    Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        AddHandler(ByVal value As PropertyChangedEventHandler)
        End AddHandler
        RemoveHandler(ByVal value As PropertyChangedEventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        End RaiseEvent
    End Event

    Protected Sub FirePropertyChanged(ByVal propertyName As String)

    End Sub
#End Region

#Region "Property with out Definition"
    ''' <summary>Property to find if entity is being saved</summary>
    Public Property IsSaving() As Boolean Implements IBaseEntity.IsSaving
        Get
            Return False
        End Get
        Friend Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Property ErrorMessages() As System.Collections.ArrayList Implements IBaseEntity.ErrorMessages
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Collections.ArrayList)

        End Set
    End Property

#End Region

#Region "Property With Definition"
    ''' <summary>The record's name; masters override it with their own name column.</summary>
    Public Overridable Property Name() As String Implements IBaseEntity.Name
        Get
            Return CStr(GetColumnValue("Name", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("Name", Value)
        End Set
    End Property

    ''' <summary>The record as a master entity, or Nothing for a child record.</summary>
    Public ReadOnly Property MasterInterface() As IBaseMasterEntity Implements IBaseEntity.MasterInterface
        Get
            Return TryCast(Me, IBaseMasterEntity)
        End Get
    End Property

    ''' <summary>Identity of the record across companies; masters build their own.</summary>
    Public Overridable ReadOnly Property RemoteID() As String Implements IBaseEntity.RemoteID
        Get
            Return CStr(GetColumnValue("RemoteID", ""))
        End Get
    End Property

    Public ReadOnly Property GUID() As String Implements IBaseEntity.GUID
        Get
            Return ""
        End Get
    End Property

    Public Overridable ReadOnly Property PrimaryKey() As Integer Implements IBaseEntity.PrimaryKey
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property IsAddMode() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Property UDF(ByVal name As String) As Object Implements IBaseEntity.UDF
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)

        End Set
    End Property
#End Region

#Region "Public methods"
Public Function GetLastError() As String
Return ""
End Function

    Protected Overridable Sub SetDefault()

    End Sub

Public Function CompareTo(ByVal compareToEntity As Object) As Integer Implements IComparable.CompareTo
Return Nothing
    End Function

    Protected Overridable Function GetView() As IBaseView
        Return Nothing
    End Function

    Protected Sub LoadSingleRowFromDatabase(ByVal iPrimaryKey As Integer)

    End Sub

    ''' <summary>
    ''' Overrides should chain to MyBase.Dispose(disposing) so that cleanup further up the
    ''' hierarchy still runs.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub

Public Sub Dispose() Implements IDisposable.Dispose

' Standard dispose pattern: Dispose(True) runs the overridable cleanup including
' managed resources. SuppressFinalize then stops a finalizer from running the cleanup
' a second time.
Dispose(True)
GC.SuppressFinalize(Me)

End Sub

    Public Function RegExValidator(ByVal value As String, ByVal expression As String) As Boolean
        Return False
    End Function

    Private Sub getUDFCollection()

    End Sub

    Public Function saveUDFData(ByVal iPrimaryKey As Integer) As Boolean
        Return False
    End Function

#End Region

End Class
