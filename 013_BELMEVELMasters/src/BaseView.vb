Imports Common

Imports System.Data.OleDb
Imports System.Security

''' <summary>
''' Base for views that load one table into a DataTable and keep the entities built from its
''' rows in ChildList. Rows already wrapped are looked up there before a new entity is built.
''' </summary>
<Serializable()>
Public MustInherit Class BaseView
    Implements IBaseView, IEnumerable

#Region " Constructors "

    Public Sub New(ByVal ownerEntity As BaseEntity, _
                   ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal bLoadAllData As Boolean)

        InitView(ownerEntity, sTableName, sPrimaryKeyFieldName, Nothing)
        If bLoadAllData Then LoadView()
    End Sub 'New

    Public Sub New(ByVal ownerEntity As BaseEntity, _
                   ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String)

        InitView(ownerEntity, sTableName, sPrimaryKeyFieldName, Nothing)

    End Sub


    Public Sub New(ByVal ownerEntity As BaseEntity, _
                   ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal sFilter As String)

        InitView(ownerEntity, sTableName, sPrimaryKeyFieldName, sFilter)
    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal bLoadAllData As Boolean)

        InitView(Nothing, sTableName, sPrimaryKeyFieldName, Nothing)
        If bLoadAllData Then LoadView()
    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String)

        InitView(Nothing, sTableName, sPrimaryKeyFieldName, Nothing)
    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal sFilter As String)

        InitView(Nothing, sTableName, sPrimaryKeyFieldName, sFilter)
    End Sub


#End Region ' Constructors

#Region " Properties "


    Private Sub InternalLoadData(ByVal sTableName As String, _
                                    ByVal sPrimaryKeyFieldName As String, _
                                    ByVal bLoadAllData As Boolean)

    End Sub 'InternalLoadData

    Private Sub InternalLoadData(ByVal sTableName As String, _
                                   ByVal sPrimaryKeyFieldName As String, _
                                   ByVal sFilter As String)
    End Sub 'InternalLoadData




    ''' <summary>
    ''' Declared WithEvents, so assigning a new table through DataTable moves any Handles
    ''' m_dataTable handlers from the old table to the new one.
    ''' </summary>
    <NonSerialized()> Private m_owner As BaseEntity
    Private m_filter As String
    Private ReadOnly m_childList As New ArrayList

    Private Sub InitView(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
        m_owner = ownerEntity
        TableName = sTableName
        PrimaryKeyFieldName = sPrimaryKeyFieldName
        m_filter = sFilter
    End Sub

    ''' <summary>The record that owns this view's rows (Nothing for a master view).</summary>
    Public ReadOnly Property Owner() As BaseEntity
        Get
            Return m_owner
        End Get
    End Property

    ''' <summary>Loads the view's rows when they are not loaded yet.</summary>
    Protected Sub init()
        If m_dataTable Is Nothing Then LoadView()
    End Sub

    ''' <summary>
    ''' The record whose key is id, the view's rows read by sQuery when given (the table and key
    ''' column name the view's own).
    ''' </summary>
    Protected Function GetByPrimaryKey(ByVal id As Integer, ByVal sTableName As String, ByVal sKeyFieldName As String, Optional ByVal sQuery As String = Nothing, Optional ByVal entityType As Type = Nothing) As IBaseEntity
        If Not String.IsNullOrEmpty(sQuery) AndAlso Not IsLoaded Then DataTable = GetDataTable(sQuery) : IsLoaded = True
        Return GetEntity(GetDataRowByPrimaryKey(id))
    End Function


    ''' <summary>A new record of the view (same as BaseCreate).</summary>
    Protected Function CreateEntity() As IBaseEntity
        Return BaseCreate()
    End Function

    ''' <summary>The filter the view's rows are read with (setting it reloads them when loaded).</summary>
    Public Property Filter() As String
        Get
            Return m_filter
        End Get
        Set(ByVal value As String)
            m_filter = value
            If m_dataTable IsNot Nothing Then LoadView()
        End Set
    End Property

    Protected Function BaseGetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return GetEntity(row)
    End Function

    ''' <summary>The view's rows as XML.</summary>
    Public Function GetXML() As String
        Return BaseGetXML()
    End Function

    ''' <summary>The rows of a view as XML.</summary>
    Protected Function GetXML(ByVal view As BaseView) As String
        Return view.BaseGetXML()
    End Function

    ''' <summary>A new record of the view, on a new row.</summary>
    Protected Function BaseCreate() As IBaseEntity
        Dim entity As IBaseEntity = GetEntityFromDataRow(CreateRow())
        If entity IsNot Nothing Then ChildList.Add(entity)
        Return entity
    End Function

    Protected Function BaseGetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return GetEntity(GetDataRowByPrimaryKey(id))
    End Function

    ''' <summary>The view's rows as XML (the DataSet form of the table).</summary>
    Protected Function BaseGetXML() As String
        Dim ds As New DataSet(TableName)
        ds.Tables.Add(DataTable.Copy())
        Return ds.GetXml()
    End Function

    ''' <summary>
    ''' Stops a read the user may not make by throwing; the company keeps no read rights for
    ''' masters, so every read is allowed.
    ''' </summary>
    Protected Sub HasReadPermission()
    End Sub

    ''' <summary>Opens a transaction scope for the view's work (closed by DBCommit or DBRollback).</summary>
    Protected Sub DBStart()
        MasterTransaction.BeginScope()
    End Sub

    Protected Sub DBCommit()
        MasterTransaction.CommitScope()
        MasterTransaction.EndScope()
    End Sub

    ''' <summary>Rolls the work back and passes the failure on.</summary>
    Protected Sub DBRollback(ByVal ex As Exception)
        MasterTransaction.RollbackScope()
        MasterTransaction.EndScope()
        Throw ex
    End Sub

    ''' <summary>The error the view is handling now (inside a Catch, the one caught).</summary>
    Protected ReadOnly Property Exception() As Exception
        Get
            Return Err.GetException()
        End Get
    End Property

    ''' <summary>
    ''' Writes a record's row to the company database (insert, update or delete as the row stands)
    ''' and keeps it in this view.
    ''' </summary>
    Public Sub UpdateBaseView(ByVal entity As IBaseEntity)
        Dim row As DataRow = CType(entity, BaseEntity).Row
        If row Is Nothing Then Return
        If row.RowState = DataRowState.Detached Then DataTable.Rows.Add(row)
        Dim cn As SqlClient.SqlConnection = MasterTransaction.Connection
        Dim own As Boolean = cn Is Nothing
        If own Then cn = New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
        Try
            Using da As New SqlClient.SqlDataAdapter(GetSchemaQuery(), cn)
                da.SelectCommand.Transaction = MasterTransaction.Transaction
                Using cb As New SqlClient.SqlCommandBuilder(da)
                    cb.QuotePrefix = "[" : cb.QuoteSuffix = "]"
                    ' Rows are found by their key: a computed column (a ledger's "Name Of Ledger") keeps its old value in the row after an update.
                    cb.ConflictOption = ConflictOption.OverwriteChanges
                    da.InsertCommand = cb.GetInsertCommand().Clone()
                    ' A new record reads its row back, so it takes the key the table gave it.
                    If Not String.IsNullOrEmpty(PrimaryKeyFieldName) Then da.InsertCommand.CommandText &= "; SELECT * FROM [" & TableName & "] WHERE [" & PrimaryKeyFieldName & "] = SCOPE_IDENTITY()" : da.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
                    da.UpdateCommand = cb.GetUpdateCommand()
                    da.DeleteCommand = cb.GetDeleteCommand()
                    For Each cmd As SqlClient.SqlCommand In New SqlClient.SqlCommand() {da.InsertCommand, da.UpdateCommand, da.DeleteCommand}
                        cmd.Transaction = MasterTransaction.Transaction
                    Next
                    da.Update(New DataRow() {row})
                End Using
            End Using
        Finally
            If own Then cn.Dispose()
        End Try
        If Not ChildList.Contains(entity) Then ChildList.Add(entity)
    End Sub

    Private WithEvents m_dataTable As DataTable

    '''<summary>Gets the data table that underlies the view.</summary>
    Protected Friend Overridable Property DataTable() As DataTable Implements IBaseView.DataTable
        Get

            If m_dataTable Is Nothing Then LoadView()
            Return m_dataTable
        End Get
        Set(ByVal Value As DataTable)
            m_dataTable = Value
        End Set
    End Property

    Public Overridable ReadOnly Property DataView() As DataView Implements IBaseView.DataView
        Get

            Return DataTable.DefaultView
        End Get
    End Property


    ''' <summary>
    ''' Auto-implemented. IsLoaded and IsPartialyLoaded start False, and the name properties
    ''' start as Nothing until assigned.
    ''' </summary>
    Public Property IsLoaded() As Boolean Implements IBaseView.IsLoaded

    Public Property IsPartialyLoaded() As Boolean Implements IBaseView.IsPartialyLoaded

    Public Property PrimaryKeyFieldName() As String Implements IBaseView.PrimaryKeyFieldName

    Public Property TableName() As String Implements IBaseView.TableName

#End Region ' Properties

#Region " Public Methods "

    Protected Friend Function CreateRow() As DataRow Implements IBaseView.CreateRow

        Return DataTable.NewRow()
    End Function

    Protected Friend Sub AddRow(ByVal newRow As Data.DataRow) Implements IBaseView.AddRow
        DataTable.Rows.Add(newRow)
    End Sub 'AddRow





    Public Function GetEntity(ByVal dr As Data.DataRow) As IBaseEntity Implements IBaseView.GetEntity

        ' A null row yields Nothing rather than an exception, and nothing is added to
        ' ChildList.
        If dr Is Nothing Then
            Return Nothing
        End If

        ' Do we have this row in the Child List?
        Dim entity As IBaseEntity = Me.LookupInChildList(dr)

        ' On a miss, the new entity is marked loaded and stored in ChildList, the list
        ' LookupInChildList searches. GetEntityFromDataRow must return an entity for any
        ' non-null row, because its result is used without a null check.
        If entity Is Nothing Then
            ' Return Entity
            entity = Me.GetEntityFromDataRow(dr)

            ' Set the entity as loaded
            CType(entity, BaseEntity).MarkAsLoaded()

            ' Now Add entity to child List
            Me.Add(entity)
            CType(entity, BaseEntity).SetView(Me)
        End If

        ' Return Entity
        Return entity
    End Function 'GetEntity


    Public Function GetEntity(Of T As IBaseEntity)(ByVal dr As Data.DataRow) As T Implements IBaseView.GetEntity

        ' For a value-type T, Nothing becomes the default value of T.
        If dr Is Nothing Then
            Return Nothing
        End If

        ' Going through Object lets the result convert to the type parameter. An entity that
        ' is not a T throws InvalidCastException.
        Return CType(CType(GetEntity(dr), Object), T)

    End Function 'GetEntity

    ''' <summary>
    ''' index is used as a primary key value, not as a row position.
    ''' </summary>
    Public Function GetEntity(ByVal index As Integer) As IBaseEntity Implements IBaseView.GetEntity

        ' The IBaseEntity result is narrowed to BaseEntity, so an implementation returning
        ' another IBaseEntity type throws InvalidCastException here.
        Dim entity As BaseEntity = GetByPrimaryKey(index)
        If entity Is Nothing Then Return Nothing

        Return entity
    End Function 'GetEntity

    ''' <summary>
    ''' This is the same primary-key lookup as GetEntity(index), cast to T. An entity of another
    ''' type throws InvalidCastException.
    ''' </summary>
    Public Function GetEntity(Of T As IBaseEntity)(ByVal index As Integer) As T Implements IBaseView.GetEntity
        Return CType(CType(GetEntity(index), Object), T)
    End Function 'GetEntity


    ''' <summary>The thread the view is used on, for the exception log.</summary>
    Protected ReadOnly Property ThreadId() As Integer
        Get
            Return Threading.Thread.CurrentThread.ManagedThreadId
        End Get
    End Property

    ''' <summary>True when an entity of this view already wraps the row.</summary>
    Protected Function Exists(ByVal dr As Data.DataRow) As Boolean
        Return LookupInChildList(dr) IsNot Nothing
    End Function

    ''' <summary>Keeps the entity in this view (once).</summary>
    Protected Sub Add(ByVal entity As IBaseEntity)
        If Not ChildList.Contains(entity) Then ChildList.Add(entity)
    End Sub

    Private Function LookupInChildList(ByVal dr As Data.DataRow) As IBaseEntity

        For Each entity As BaseEntity In ChildList
            If entity.Row Is dr Then Return entity
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Overrides must return a new entity for the row, because GetEntity calls MarkAsLoaded on
    ''' the result without checking for Nothing.
    ''' </summary>
    Protected Overridable Function GetEntityFromDataRow(ByVal dr As Data.DataRow) As IBaseEntity

    End Function 'GetEntityFromDataRow

    Protected Friend Sub AcceptChanges() Implements IBaseView.AcceptChanges

        If m_dataTable IsNot Nothing Then m_dataTable.AcceptChanges()
    End Sub 'AcceptChanges

    Protected Friend Sub RejectChanges() Implements IBaseView.RejectChanges

        If m_dataTable IsNot Nothing Then m_dataTable.RejectChanges()
        ClearChildList()
    End Sub

    Protected Friend Sub Clear() Implements IBaseView.Clear
    End Sub 'Clear

    Protected Friend Sub ClearChildList() Implements IBaseView.ClearChildList
        If m_dataTable IsNot Nothing Then m_dataTable.Clear()
        m_childList.Clear()

    End Sub 'ClearChildList

    Protected Sub LoadView() Implements IBaseView.LoadView

        If String.IsNullOrEmpty(m_filter) Then LoadViewData() Else LoadViewFilteredData()
    End Sub

    Protected Overridable Function GetFileteredViewQuery() As String

        Return GetViewQuery() & " WHERE " & m_filter
    End Function 'GetFileteredViewQuery

    ''' <summary>
    ''' The WHERE clause that keeps, of the rows of table a view query reads, those the view's filter
    ''' selects ("" when the view has no filter).
    ''' </summary>
    Protected Function GetWhereClauseForChildsInViewsForEntity(ByVal table As String) As String
        If String.IsNullOrEmpty(m_filter) Then Return ""
        Return " WHERE " & m_filter
    End Function

    Protected Overridable Function GetViewQuery() As String

        Return "SELECT * FROM [" & TableName & "]"
    End Function

    Protected Overridable Function GetSchemaQuery() As String

        Return "SELECT * FROM [" & TableName & "] WHERE 1 = 0"

    End Function


    Private Sub LoadViewFilteredData()

        m_dataTable = GetDataTable(GetFileteredViewQuery())
        IsLoaded = True
        IsPartialyLoaded = True
    End Sub 'LoadViewFilteredData


    Private Sub LoadViewDataSchema()
    End Sub 'LoadViewDataSchema

    Private Sub LoadViewData()
        m_dataTable = GetDataTable(GetSchemaQuery())
        m_dataTable = GetDataTable(GetViewQuery())
        IsLoaded = True

    End Sub

    Private Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)

    End Sub

#End Region ' Public Methods

#Region " IBaseView Members "


    Public Function GetDataRowByPrimaryKey(ByVal id As Object) As DataRow Implements IBaseView.GetDataRowByPrimaryKey

        If id Is Nothing OrElse Not DataTable.Columns.Contains(PrimaryKeyFieldName) Then Return Nothing
        For Each r As DataRow In DataTable.Rows
            If r.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(r(PrimaryKeyFieldName)) AndAlso CStr(r(PrimaryKeyFieldName)) = CStr(id) Then Return r
        Next
        Return Nothing
    End Function

    Public Overridable Function Contains(ByVal id As Object) As Boolean Implements IBaseView.Contains

        Return GetDataRowByPrimaryKey(id) IsNot Nothing
    End Function


    Public Overridable ReadOnly Property Count() As Integer Implements IBaseView.Count
        Get

            Return DataTable.Rows.Count
        End Get
    End Property


    Public ReadOnly Property ChildList() As ArrayList Implements IBaseView.ChildList
        Get

            Return m_childList
        End Get
    End Property


    Public Function GetByPrimaryKey(Of T As IBaseEntity)(ByVal primaryKey As Integer) As T Implements IBaseView.GetByPrimaryKey
        Return CType(CType(GetByPrimaryKey(primaryKey), Object), T)
    End Function

    Public MustOverride Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity Implements IBaseView.GetByPrimaryKey

    Friend ReadOnly Property ConnectionToken() As String Implements IBaseView.ConnectionToken
        Get
            Return TableName

        End Get
    End Property

    Public Overridable Sub Dispose() Implements IBaseView.Dispose

    End Sub 'Dispose

    Protected Sub AddGUIDColumn()

    End Sub 'AddGUIDColumn


#End Region


    ''' <summary>For Each over a view: the records it has made so far (ChildList), one per row.</summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return ChildList.GetEnumerator()
    End Function

End Class
