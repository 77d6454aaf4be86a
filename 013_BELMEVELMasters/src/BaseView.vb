Imports Common

Imports System.Data.OleDb
Imports System.Security

''' <summary>
''' Base for views that load one table into a DataTable and keep the entities built from its
''' rows in ChildList. Rows already wrapped are looked up there before a new entity is built.
''' </summary>
<Serializable()>
Public MustInherit Class BaseView
    Implements IBaseView

#Region " Constructors "

    Public Sub New(ByVal ownerEntity As BaseEntity, _
                   ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal bLoadAllData As Boolean)

    End Sub 'New

    Public Sub New(ByVal ownerEntity As BaseEntity, _
                   ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String)


    End Sub


    Public Sub New(ByVal ownerEntity As BaseEntity, _
                   ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal sFilter As String)

    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal bLoadAllData As Boolean)

    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String)

    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal sFilter As String)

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
    Private WithEvents m_dataTable As DataTable

    '''<summary>Gets the data table that underlies the view.</summary>
    Protected Friend Overridable Property DataTable() As DataTable Implements IBaseView.DataTable
        Get

        End Get
        Set(ByVal Value As DataTable)
            m_dataTable = Value
        End Set
    End Property

    Public Overridable ReadOnly Property DataView() As DataView Implements IBaseView.DataView
        Get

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

    End Function

    Protected Friend Sub AddRow(ByVal newRow As Data.DataRow) Implements IBaseView.AddRow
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
            entity.MarkAsLoaded()

            ' Now Add entity to child List
            Me.ChildList.Add(entity)
            entity.SetView(Me)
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


    Private Function LookupInChildList(ByVal dr As Data.DataRow) As IBaseEntity

    End Function


    ''' <summary>
    ''' Overrides must return a new entity for the row, because GetEntity calls MarkAsLoaded on
    ''' the result without checking for Nothing.
    ''' </summary>
    Protected Overridable Function GetEntityFromDataRow(ByVal dr As Data.DataRow) As IBaseEntity

    End Function 'GetEntityFromDataRow

    Protected Friend Sub AcceptChanges() Implements IBaseView.AcceptChanges

    End Sub 'AcceptChanges

    Protected Friend Sub RejectChanges() Implements IBaseView.RejectChanges

    End Sub

    Protected Friend Sub Clear() Implements IBaseView.Clear
    End Sub 'Clear

    Protected Friend Sub ClearChildList() Implements IBaseView.ClearChildList

    End Sub 'ClearChildList

    Protected Sub LoadView() Implements IBaseView.LoadView

    End Sub

    Protected Overridable Function GetFileteredViewQuery() As String

    End Function 'GetFileteredViewQuery

    Protected Overridable Function GetViewQuery() As String

    End Function

    Protected Overridable Function GetSchemaQuery() As String


    End Function


    Private Sub LoadViewFilteredData()

    End Sub 'LoadViewFilteredData


    Private Sub LoadViewDataSchema()
    End Sub 'LoadViewDataSchema

    Private Sub LoadViewData()

    End Sub

    Private Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)

    End Sub

#End Region ' Public Methods

#Region " IBaseView Members "


    Public Function GetDataRowByPrimaryKey(ByVal id As Object) As DataRow Implements IBaseView.GetDataRowByPrimaryKey

    End Function

    Public Overridable Function Contains(ByVal id As Object) As Boolean Implements IBaseView.Contains

    End Function


    Public Overridable ReadOnly Property Count() As Integer Implements IBaseView.Count
        Get

        End Get
    End Property


    Public ReadOnly Property ChildList() As ArrayList Implements IBaseView.ChildList
        Get

        End Get
    End Property


    Public Function GetByPrimaryKey(Of T As IBaseEntity)(ByVal primaryKey As Integer) As T Implements IBaseView.GetByPrimaryKey
    End Function

    Public MustOverride Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity Implements IBaseView.GetByPrimaryKey

    Friend ReadOnly Property ConnectionToken() As String Implements IBaseView.ConnectionToken
        Get

        End Get
    End Property

    Public Overridable Sub Dispose() Implements IBaseView.Dispose

    End Sub 'Dispose

    Protected Sub AddGUIDColumn()

    End Sub 'AddGUIDColumn


#End Region


End Class
