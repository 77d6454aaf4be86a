''' <summary>
''' Base for a table-backed view. It holds the DataTable, the table and key column names, load
''' flags, and ChildList, a cache of entity objects built from its rows.
''' </summary>
<Serializable()> Public MustInherit Class BaseView
    Implements IBaseView

    Public GUIDFieldName As String
    Protected LoadAllData As Boolean
    Protected Filter As String
    Protected mOwnerEntity As BaseEntity
    Private arChildList As ArrayList
    Private WithEvents m_dataTable As DataTable
    Private m_isLoaded As Boolean
    Private m_isPartialyLoaded As Boolean
    Private mPrimaryKeyFieldName As String
    Private mTableName As String

    Public MustOverride Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity Implements IBaseView.GetByPrimaryKey

#Region " Constructors "

    ''' <summary>
    ''' Only names and flags are set here. Nothing is read from the database until LoadView.
    ''' </summary>
    Public Sub New(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
        InternalLoadData(sTableName, sPrimaryKeyFieldName, bLoadAllData)
        Me.mOwnerEntity = ownerEntity

    End Sub

    Public Sub New(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
        Me.New(ownerEntity, sTableName, sPrimaryKeyFieldName, True)
    End Sub

    ''' <summary>
    ''' With a filter, LoadAllData is False, so LoadView runs only the filtered load.
    ''' </summary>
    Public Sub New(ByVal ownerEntity As BaseEntity, ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
        LoadAllData = False
        InternalLoadData(sTableName, sPrimaryKeyFieldName, sFilter)
        Me.mOwnerEntity = ownerEntity
    End Sub

    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
        InternalLoadData(sTableName, sPrimaryKeyFieldName, bLoadAllData)
    End Sub

    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
        Me.New(sTableName, sPrimaryKeyFieldName, True)
    End Sub

    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
        LoadAllData = False
        InternalLoadData(sTableName, sPrimaryKeyFieldName, sFilter)
    End Sub

#End Region




#Region " Properties "
    Protected Friend Overridable Property DataTable() As DataTable Implements IBaseView.DataTable
        Get
            Return m_dataTable
        End Get
        Set(ByVal value As DataTable)
            m_dataTable = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing rather than throwing when no table is set. DefaultView is shared, so a
    ''' sort or filter set on it affects every user of this view.
    ''' </summary>
    Public Overridable ReadOnly Property DataView() As DataView Implements IBaseView.DataView
        Get
            If m_dataTable Is Nothing Then
                Return Nothing
            End If
            Return m_dataTable.DefaultView
        End Get
    End Property

    Public Property IsLoaded() As Boolean Implements IBaseView.IsLoaded
        Get
            Return m_isLoaded
        End Get
        Set(ByVal value As Boolean)
            m_isLoaded = value
        End Set
    End Property

    Public Property IsPartialyLoaded() As Boolean Implements IBaseView.IsPartialyLoaded
        Get
            Return m_isPartialyLoaded
        End Get
        Set(ByVal value As Boolean)
            m_isPartialyLoaded = value
        End Set
    End Property

    Public Property PrimaryKeyFieldName() As String Implements IBaseView.PrimaryKeyFieldName
        Get
            Return Me.mPrimaryKeyFieldName
        End Get
        Set(ByVal Value As String)
            Me.mPrimaryKeyFieldName = Value
        End Set
    End Property

    Public Property TableName() As String Implements IBaseView.TableName
        Get
            Return Me.mTableName
        End Get

        Set(ByVal Value As String)
            Me.mTableName = Value
        End Set
    End Property

    ''' <summary>
    ''' Created on first access. LookupInChildList reads the field directly, so a lookup never
    ''' creates an empty list.
    ''' </summary>
    Public ReadOnly Property ChildList() As ArrayList Implements IBaseView.ChildList
        Get
            'if the childlist does not exist, create it.
            If arChildList Is Nothing Then arChildList = New ArrayList
            Return arChildList
        End Get
    End Property

#End Region

#Region "public functions"
    Public Overridable ReadOnly Property Count() As Integer Implements IBaseView.Count
        Get
            If m_dataTable Is Nothing Then Return 0
            Return m_dataTable.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The row is detached and joins the table only through AddRow. Throws if DataTable is
    ''' Nothing.
    ''' </summary>
    Protected Friend Function CreateRow() As DataRow Implements IBaseView.CreateRow
        Return DataTable.NewRow
    End Function

    Protected Friend Sub AddRow(ByVal newRow As DataRow) Implements IBaseView.AddRow

        DataTable.Rows.Add(newRow)

    End Sub


    ''' <summary>
    ''' GetEntity (Y)
    '''  This function is used to return an entity based on the DataRow passed in.
    '''  It first checks the childlist to see if there is already an entity for this 
    '''  DataRow. If not, it creates (if the child list is not null) a new ChildEntity
    '''   and Adds it to the ChildList. In the case whee the childlist doesnt exist, it still
    '''   asks the appropriate base view to produce the entity from the dataset via the provided
    '''   datarow and returns that.
    ''' </summary>
    ''' <param name="dr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetEntity(ByVal dr As DataRow) As IBaseEntity Implements IBaseView.GetEntity

        ' Repeated calls for the same row return the same cached object, so edits made through
        ' it are seen by later callers.
        Dim ice As IBaseEntity = LookupInChildList(dr)
        If ice Is Nothing Then
            ' not in childlist. may not be in list, may be that the childlist doesnt exist. 
            ice = GetEntityFromDataRow(dr)
            ' If the child list existed, the entity would have already been created
            ' and the code above would have found it. Must create one in this case and add it.
            If ice IsNot Nothing Then
                ChildList.Add(ice)
            End If
        End If

        Return ice

    End Function

    'This funciton gets an Entity based on the Index of the DataTable in the View
    'GetEntity(1) gets the second row in the DataTable
    Public Function GetEntity(ByVal index As Integer) As IBaseEntity Implements IBaseView.GetEntity
        ' index is zero-based into Rows, which also holds rows marked Deleted. An index out of
        ' range throws.
        Return GetEntity(Me.DataTable.Rows(index))
    End Function

    ' looks for an Entity in the view-child list based on a specific datarow
    Private Function LookupInChildList(ByVal dr As DataRow) As IBaseEntity
        Dim ice As IBaseEntity = Nothing

        If arChildList IsNot Nothing Then
            For Each _ice As IBaseEntity In arChildList
                ' The entity key is compared to column 0 of the row, so the primary key must
                ' be the table's first column.
                If CType(_ice, BaseEntity).PrimaryKey = dr.Item(0) Then
                    ice = _ice
                    Exit For
                End If
            Next
        End If

        Return ice

    End Function

    Protected Overridable Function GetEntityFromDataRow(ByVal dr As DataRow) As IBaseEntity
        ' The type name is built by convention: layer "Std" and table "Customer" give
        ' "DRADEREL.Std.CustomerEntity". That type needs a constructor taking (view, row).
        ' Type.GetType with a bare name searches only the executing assembly and mscorlib.
        ' When the type is not found, Nothing reaches CreateInstance, which throws.
        Return CType(Activator.CreateInstance(Type.GetType("DRADEREL." & CompanyAccount.CurrentCompany.BusinessLayerName & "." & Me.TableName & "Entity"), New Object() {Me, dr}), BaseEntity)
    End Function

    Protected Friend Sub AcceptChanges() Implements IBaseView.AcceptChanges

        Me.DataTable.AcceptChanges()

    End Sub


    ''' <summary>
    ''' Runs once per view: once IsLoaded is True, further calls do nothing. It does nothing
    ''' while DataTable is Nothing. With neither LoadAllData nor a Filter, the view is still
    ''' marked loaded, with an empty table.
    ''' </summary>
    Protected Sub LoadView() Implements IBaseView.LoadView

        'we only reload from the db if this base view has not been loaded yet

        If Not (Me.DataTable Is Nothing) AndAlso Not Me.IsLoaded Then

            'remember if a row is added to a datatable, it CANNOT be changed.
            'to change a row, delete it and create a new row
            DataTable.Rows.Clear()

            'Following section populates rows if the table is fully loaded
            If LoadAllData AndAlso Not (Me.IsLoaded) Then
                ' Replaces DataTable with a new table from the adapter.
                LoadViewData()
            End If

            'Following section is executed only if FilterCriteria is not null or empty string
            If Not Me.Filter Is Nothing AndAlso Len(Me.Filter) > 0 Then
                'This boolean says that View is loaded but has not retreived all records
                If Me.IsLoaded = False Then
                    ' IsPartialyLoaded tells callers the table holds only rows that match
                    ' Filter.
                    Me.IsPartialyLoaded = True
                    LoadViewFilteredData()
                End If
            End If

            Me.IsLoaded = True
        End If
    End Sub

#Region "Query Functions"

    'Query functions are virtual functions that allow the user to define their own queries. 
    'The parameters of a filter or view may be overridden by using a custom 
    'sql query that takes advantage of the server side cache. 

    'Default query string
    Protected Overridable Function GetFilteredViewQuery() As String
        ' Table "Item" with filter "Item_Active = 1" gives "select * from Item where
        ' Item_Active = 1 AND Item_PrimaryKey in (...)". A filter containing OR must carry its
        ' own parentheses, because AND binds tighter.
        Return "select * from " & Me.TableName & " where " & Filter & " AND " & Me.TableName & "_PrimaryKey in (" & GetSchemaQuery() & ")"
    End Function

    Protected Overridable Function GetViewQuery() As String
        Return "select * from " & Me.TableName & " where " & Me.TableName & "_PrimaryKey in (" & GetSchemaQuery() & ")"
    End Function

    ''' <summary>
    ''' Used inside "in (...)", so it must select exactly one column of primary key values.
    ''' </summary>
    Protected Overridable Function GetSchemaQuery() As String

    End Function

#End Region

#Region "Data Functions"
    'Looks at the databases to create and populate a view dataset representing the Filtered View of a Table
    Private Sub LoadViewFilteredData()

        Dim dt As DataTable
        If dt IsNot Nothing Then

        Else

        End If


    End Sub

    'Looks at the databases to create a Schema of the view dataset
    Private Sub LoadViewDataSchema()

        Dim dt As DataTable
        If dt IsNot Nothing Then

        End If

    End Sub

    ''' <summary>
    ''' Only the first table of the filled DataSet is kept. If the fill yields no table,
    ''' DataTable becomes Nothing.
    ''' </summary>
    Private Sub LoadViewData()
        Dim dt As DataTable = Nothing
        Dim ds As New DataSet
        Dim da As IDataAdapter

        da = CompanyAccount.CurrentCompany.GetAdapter(Me)
        'fill the dataset and take the view's table from it
        da.Fill(ds)
        If ds.Tables.Count > 0 Then
            dt = ds.Tables(0)
        End If
        da = Nothing
        ds = Nothing
        Me.DataTable = dt
    End Sub

#End Region
#End Region

#Region " Private Functions "

    Private Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub

    ''' <summary>
    ''' Rows.Find needs the table's PrimaryKey to be set and throws MissingPrimaryKeyException
    ''' otherwise. Returns Nothing when no row matches.
    ''' </summary>
    Public Function GetDataRowByPrimaryKey(ByVal id As Object) As DataRow Implements IBaseView.GetDataRowByPrimaryKey

        Return Me.DataTable.Rows.Find(id)

    End Function

    ' '<summary>
    ' 'Checks to see if the given id belongs to the Entity or not
    ' '</summary>
    ' 'Primary Key value to lookup.
    ' 'Returns true if id corresponds to a record on the table, false otherwise.
    Public Overridable Function Contains(ByVal id As Object) As Boolean Implements IBaseView.Contains
        Return GetDataRowByPrimaryKey(id) IsNot Nothing
    End Function

    Private Sub InternalLoadData(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)

        mTableName = sTableName
        mPrimaryKeyFieldName = sPrimaryKeyFieldName

        AddGUIDColumn()

        LoadAllData = bLoadAllData

    End Sub

    ''' <summary>
    ''' The filter is stored first. This overload always passes False, so the full load is
    ''' skipped.
    ''' </summary>
    Private Sub InternalLoadData(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
        Filter = sFilter

        InternalLoadData(sTableName, sPrimaryKeyFieldName, False)

    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
    End Sub

    Protected Sub AddGUIDColumn()

    End Sub

#End Region

#Region " IBaseView (019) "

    Public Function GetByPrimaryKey(Of T As IBaseEntity)(ByVal primaryKey As Integer) As T Implements IBaseView.GetByPrimaryKey
        Return CType(GetByPrimaryKey(primaryKey), T)
    End Function

    Public Function GetEntity(Of T As IBaseEntity)(ByVal dr As DataRow) As T Implements IBaseView.GetEntity
        Return CType(GetEntity(dr), T)
    End Function

    Public Function GetEntity(Of T As IBaseEntity)(ByVal index As Integer) As T Implements IBaseView.GetEntity
        Return CType(GetEntity(index), T)
    End Function

    ''' <summary>
    ''' The connection the view loads from (the company database's connection string).
    ''' </summary>
    Public ReadOnly Property ConnectionToken() As String Implements IBaseView.ConnectionToken
        Get
            Return TPLUSPLUS.DB.ConnectionString
        End Get
    End Property

    ''' <summary>
    ''' Empties the view's table.
    ''' </summary>
    Public Sub Clear() Implements IBaseView.Clear
        If m_dataTable IsNot Nothing Then m_dataTable.Clear()
    End Sub

    Public Sub ClearChildList() Implements IBaseView.ClearChildList
        ChildList.Clear()
    End Sub

    ''' <summary>
    ''' Undoes the table's changes since it was loaded or last accepted.
    ''' </summary>
    Public Sub RejectChanges() Implements IBaseView.RejectChanges
        If m_dataTable IsNot Nothing Then m_dataTable.RejectChanges()
    End Sub

#End Region

End Class
