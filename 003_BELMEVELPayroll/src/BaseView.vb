''' <summary>
''' Base for every cached master list. It holds one DataTable and builds entities from its rows,
''' and each concrete view must supply GetByPrimaryKey.
''' </summary>
<Serializable()> Public MustInherit Class BaseView
    Implements IBaseView

    ''' <summary>
    ''' Declared WithEvents so members can handle the table's events with Handles clauses.
    ''' Assigning a new table to this field moves those handlers from the old table to the new
    ''' one.
    ''' </summary>
    Private WithEvents mDataTable As System.Data.DataTable


    ''' <summary>
    ''' The constructors differ only in their third argument. A Boolean is taken as the load-all
    ''' flag, a String as a filter, and the two-argument forms pass neither.
    ''' </summary>
    Public Sub New(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
    End Sub


    Public Sub New(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
    End Sub


    Public Sub New(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
    End Sub


    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
    End Sub


    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
    End Sub


    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
    End Sub


    ''' <summary>
    ''' These two overloads are told apart only by whether the third argument is a Boolean or a
    ''' String.
    ''' </summary>
    Private Sub InternalLoadData(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
    End Sub


    Private Sub InternalLoadData(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
    End Sub


    Protected Friend Overridable Property DataTable() As System.Data.DataTable Implements IBaseView.DataTable
        Get
        End Get
        Set(ByVal value As System.Data.DataTable)
        End Set
    End Property


    Public Overridable ReadOnly Property DataView() As System.Data.DataView Implements IBaseView.DataView
        Get
        End Get
    End Property


    Public Property IsLoaded() As Boolean Implements IBaseView.IsLoaded
        Get
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property


    Public Property IsPartialyLoaded() As Boolean Implements IBaseView.IsPartialyLoaded
        Get
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property


    Public Property PrimaryKeyFieldName() As String Implements IBaseView.PrimaryKeyFieldName
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property


    Public Property TableName() As String Implements IBaseView.TableName
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property


    Public ReadOnly Property ChildList() As ArrayList Implements IBaseView.ChildList
        Get
        End Get
    End Property


    Friend ReadOnly Property ConnectionToken() As String Implements IBaseView.ConnectionToken
        Get
        End Get
    End Property


    Public Overridable ReadOnly Property Count() As Integer Implements IBaseView.Count
        Get
        End Get
    End Property


    ''' <summary>
    ''' This member is Protected Friend, but like the other IBaseView members below it can still
    ''' be called from any assembly through an IBaseView reference.
    ''' </summary>
    Protected Friend Function CreateRow() As DataRow Implements IBaseView.CreateRow
    End Function


    Public Function GetEntity(ByVal dr As DataRow) As IBaseEntity Implements IBaseView.GetEntity
    End Function


    Public Function GetEntity(ByVal index As Integer) As IBaseEntity Implements IBaseView.GetEntity
    End Function


    Private Function LookupInChildList(ByVal dr As DataRow) As IBaseEntity
    End Function


    Protected Overridable Function GetEntityFromDataRow(ByVal dr As DataRow) As IBaseEntity
    End Function


    Protected Overridable Function GetFileteredViewQuery() As String
    End Function


    Protected Overridable Function GetViewQuery() As String
    End Function


    Protected Overridable Function GetSchemaQuery() As String
    End Function


    Public Function GetDataRowByPrimaryKey(ByVal ID As Object) As DataRow Implements IBaseView.GetDataRowByPrimaryKey
    End Function


    Public Overridable Function Contains(ByVal id As Object) As Boolean Implements IBaseView.Contains
    End Function


    ''' <summary>
    ''' Subclasses supply this lookup. The generic GetByPrimaryKey(Of T) further down is a
    ''' separate overload, picked only when a type argument is given.
    ''' </summary>
    Public MustOverride Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity Implements IBaseView.GetByPrimaryKey


    Protected Friend Sub AddRow(ByVal newRow As DataRow) Implements IBaseView.AddRow
    End Sub


    Protected Friend Sub AcceptChanges() Implements IBaseView.AcceptChanges
    End Sub


    Protected Friend Sub RejectChanges() Implements IBaseView.RejectChanges
    End Sub


    Protected Friend Sub Clear() Implements IBaseView.Clear
    End Sub


    Protected Friend Sub ClearChildList() Implements IBaseView.ClearChildList
    End Sub


    ''' <summary>
    ''' This is Protected, yet any caller holding an IBaseView can still run it through
    ''' IBaseView.LoadView.
    ''' </summary>
    Protected Sub LoadView() Implements IBaseView.LoadView
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub


    Protected Sub AddGUIDColumn()
    End Sub


    Private Sub LoadViewFilteredData()
    End Sub


    Private Sub LoadViewDataSchema()
    End Sub


    Private Sub LoadViewData()
    End Sub


    Private Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub


    Public Function GetByPrimaryKey(Of T As IBaseEntity)(ByVal primaryKey As Integer) As T Implements IBaseView.GetByPrimaryKey
    End Function


    Public Function GetEntity(Of T As IBaseEntity)(ByVal dr As DataRow) As T Implements IBaseView.GetEntity
    End Function


    Public Function GetEntity(Of T As IBaseEntity)(ByVal index As Integer) As T Implements IBaseView.GetEntity
    End Function

End Class
