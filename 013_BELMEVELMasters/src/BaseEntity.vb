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

    ''' <summary>The view the record belongs to (same as m_view).</summary>
    Protected ReadOnly Property BaseView() As BaseView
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
        If m_row Is Nothing OrElse column Is Nothing OrElse m_row.RowState = DataRowState.Deleted OrElse Not m_row.HasVersion(DataRowVersion.Default) Then Return defaultValue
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

    ''' <summary>
    ''' Puts a record's values into its row: each public readable property of a simple type (text,
    ''' number, date, flag, enumeration as its number) declared by the record's class goes to the
    ''' column of the same name.
    ''' </summary>
    Protected Sub SaveEntity(ByVal entity As BaseEntity)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly
        For Each p As Reflection.PropertyInfo In entity.GetType().GetProperties(flags)
            If Not p.CanRead OrElse p.GetIndexParameters().Length > 0 Then Continue For
            Dim t As Type = p.PropertyType
            If t.IsEnum Then
                entity.SetColumnValue(p.Name, Convert.ToInt32(p.GetValue(entity, Nothing)))
            ElseIf t.IsPrimitive OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date) Then
                entity.SetColumnValue(p.Name, p.GetValue(entity, Nothing))
            End If
        Next
    End Sub

    ''' <summary>The record's column values by name (read and written on its row).</summary>
    Protected ReadOnly Property _dataCache() As ColumnValues
        Get
            Return New ColumnValues(Me)
        End Get
    End Property

    ''' <summary>A record's column values by name: Item reads and writes the record's row.</summary>
    Protected NotInheritable Class ColumnValues
        Private ReadOnly mEntity As BaseEntity
        Friend Sub New(ByVal entity As BaseEntity)
            mEntity = entity
        End Sub
        Default Public Property Item(ByVal column As String) As Object
            Get
                Return mEntity.GetColumnValue(column)
            End Get
            Set(ByVal value As Object)
                mEntity.SetColumnValue(column, value)
            End Set
        End Property

        ''' <summary>A column of a section of the record (the section is the record's one row).</summary>
        Default Public Property Item(ByVal section As Integer, ByVal column As Object) As Object
            Get
                Return mEntity.GetColumnValue(CStr(column))
            End Get
            Set(ByVal value As Object)
                mEntity.SetColumnValue(CStr(column), value)
            End Set
        End Property
    End Class

    ''' <summary>The section of the record's own columns, for mData and SetValueToCell.</summary>
    Protected Const colBaseMetaData As Integer = 0

    ''' <summary>The record's column values by section and name.</summary>
    Protected ReadOnly Property mData() As ColumnValues
        Get
            Return New ColumnValues(Me)
        End Get
    End Property

    Protected Sub SetValueToCell(ByVal section As Integer, ByVal column As Object, ByVal value As Object)
        SetColumnValue(CStr(column), value)
    End Sub

    Private mException As Exception
    Private mErrorMessages As New ArrayList
    Private mOwnerID As Object

    ''' <summary>Why the record could not be validated or saved (its error messages).</summary>
    Protected Property Exception() As Exception
        Get
            If mException Is Nothing Then
                Dim text As String = "The record is not valid."
                If ErrorMessages IsNot Nothing AndAlso ErrorMessages.Count > 0 Then text = String.Join(Environment.NewLine, ErrorMessages.ToArray().Select(Function(m) CStr(m)))
                Return New Exception(text)
            End If
            Return mException
        End Get
        Set(ByVal value As Exception)
            mException = value
        End Set
    End Property

    ''' <summary>The record's key (its primary key column).</summary>
    Public Function GetEntityId() As Integer
        Return PrimaryKey
    End Function

    Protected Function GetFieldValue(ByVal column As String, Optional ByVal defaultValue As Object = Nothing) As Object
        Return GetColumnValue(column, defaultValue)
    End Function

    ''' <summary>True until the record's row is in the database.</summary>
    Public ReadOnly Property IsNew() As Boolean
        Get
            Return m_row Is Nothing OrElse m_row.RowState = DataRowState.Added OrElse m_row.RowState = DataRowState.Detached
        End Get
    End Property

    ''' <summary>The record that owns this one (the owner of its view).</summary>
    Protected Property ParentEntity() As Object
        Get
            If mParentEntity IsNot Nothing OrElse m_view Is Nothing Then Return mParentEntity
            Return m_view.Owner
        End Get
        Set(ByVal value As Object)
            mParentEntity = value
        End Set
    End Property
    Private mParentEntity As Object

    ''' <summary>Key of the owning record (the owner's key unless set).</summary>
    Protected Property OwnerID() As Object
        Get
            If mOwnerID Is Nothing AndAlso TypeOf ParentEntity Is BaseEntity Then Return CType(ParentEntity, BaseEntity).PrimaryKey
            Return mOwnerID
        End Get
        Set(ByVal value As Object)
            mOwnerID = value
        End Set
    End Property

    ''' <summary>Opens a transaction scope for the record's save (closed by DBCommit or DBRollback).</summary>
    Protected Sub DBStart()
        MasterTransaction.BeginScope()
    End Sub

    Protected Sub DBCommit()
        MasterTransaction.CommitScope()
        MasterTransaction.EndScope()
    End Sub

    ''' <summary>Rolls the save back and reports the failure.</summary>
    Protected Sub DBRollback(ByVal ex As Exception)
        MasterTransaction.RollbackScope()
        MasterTransaction.EndScope()
        Throw ex
    End Sub

    ''' <summary>Opens a transaction scope (closed by EndTransaction).</summary>
    Protected Sub BeginTransaction()
        MasterTransaction.BeginScope()
    End Sub

    Protected Sub CommitTransaction()
        MasterTransaction.CommitScope()
    End Sub

    Protected Sub RollbackTransaction()
        MasterTransaction.RollbackScope()
    End Sub

    Protected Sub EndTransaction()
        MasterTransaction.EndScope()
    End Sub

    ''' <summary>The record a column refers to: the entity stored there by SetFieldValue when it is of the asked type, else Nothing.</summary>
    Protected Function GetOnDemandFieldValue(ByVal column As String, ByVal entityType As Type) As Object
        Dim value As Object = GetColumnValue(column)
        If value IsNot Nothing AndAlso entityType.IsInstanceOfType(value) Then Return value
        Return Nothing
    End Function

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
            Return mErrorMessages
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            mErrorMessages = Value
        End Set
    End Property

    ''' <summary>The outcome of the record's last check, as the record keeps it.</summary>
    Public Property Valid() As Boolean

    ''' <summary>What the record's last check reported (Nothing when cleared).</summary>
    Public Property LastValidationReport() As Object

    ''' <summary>The error messages of the record's last check, one a line.</summary>
    Public ReadOnly Property BrokenRuleDescriptions() As String
        Get
            Return String.Join(Environment.NewLine, ErrorMessages.ToArray().Select(Function(m) CStr(m)))
        End Get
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
            If m_view Is Nothing OrElse String.IsNullOrEmpty(m_view.PrimaryKeyFieldName) Then Return 0
            Dim key As Object = GetColumnValue(m_view.PrimaryKeyFieldName, 0)
            Return If(IsNumeric(key), CInt(key), 0)
        End Get
    End Property

    ''' <summary>The record's key in this company (0 for a record not stored yet).</summary>
    Public ReadOnly Property LocalID() As Integer
        Get
            Return PrimaryKey
        End Get
    End Property

    ''' <summary>What the record last asked its view to do (add, update or delete).</summary>
    Protected Property LastCommand() As CommandOperation

    Public ReadOnly Property IsAddMode() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>A column of the record's row by name (user-defined fields are columns too).</summary>
    Default Public Property UDF(ByVal name As String) As Object Implements IBaseEntity.UDF
        Get
            Return GetColumnValue(name)
        End Get
        Set(ByVal value As Object)
            SetColumnValue(name, value)
        End Set
    End Property
#End Region

#Region "Public methods"
Public Function GetLastError() As String
Return ""
End Function

    ''' <summary>The XML of a record's row (the DataSet form of a one-row copy of its table); "" without a row.</summary>
    Protected Shared Function RowXML(ByVal entity As BaseEntity) As String
        If entity Is Nothing OrElse entity.m_row Is Nothing Then Return ""
        Dim table As DataTable = entity.m_row.Table.Clone()
        table.ImportRow(entity.m_row)
        Dim ds As New DataSet(If(String.IsNullOrEmpty(table.TableName), "Record", table.TableName))
        ds.Tables.Add(table)
        Return ds.GetXml()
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
        m_IsDisposed = True
    End Sub

    ''' <summary>Set once Dispose has run, so a second Dispose does nothing.</summary>
    Protected m_IsDisposed As Boolean

    Protected ReadOnly Property IsDisposed() As Boolean
        Get
            Return m_IsDisposed
        End Get
    End Property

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
