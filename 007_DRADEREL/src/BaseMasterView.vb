''' <summary>
''' Abstract master-view base that passes construction and its table, view and count properties
''' through to BaseView, and adds lookup of rows by a remote identifier. GetByRemoteID finds the row
''' with GetDataRowByRemoteID, which scans DataTable for a GUIDFieldName match, then hands that row
''' to GetByDataRow to get an entity. The refresh-if-out-of-date flag lives in a private field that
''' only its property reads or writes.
''' </summary>
<Serializable()> Public MustInherit Class BaseMasterView
    Inherits BaseView
    Implements IBaseMasterView

    ''' <summary>
    ''' Defaults to False until the property is set.
    ''' </summary>
    Private bEnableLogicForRefreshIfMarkedOutOfDate As Boolean


    ''' <summary>
    ''' The three constructors differ only in which BaseView constructor they reach; this one
    ''' forwards bLoadAllData unchanged.
    ''' </summary>
    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
        MyBase.New(sTableName, sPrimaryKeyFieldName, bLoadAllData)

    End Sub

    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
        MyBase.New(sTableName, sPrimaryKeyFieldName)


    End Sub

    ''' <summary>
    ''' sFilter is handed to BaseView as is; nothing in this class applies it.
    ''' </summary>
    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
        MyBase.New(sTableName, sPrimaryKeyFieldName, sFilter)


    End Sub


    Public Overrides ReadOnly Property Count() As Integer
        Get
            Return MyBase.Count
        End Get
    End Property

    ''' <summary>
    ''' Defers to BaseView. Setting it replaces the table that LoadView, CreateRow and the
    ''' lookups use.
    ''' </summary>
    Protected Friend Overrides Property DataTable() As System.Data.DataTable
        Get
            Return MyBase.DataTable
        End Get
        Set(ByVal value As System.Data.DataTable)
            MyBase.DataTable = value
        End Set
    End Property

    Public Overrides ReadOnly Property DataView() As System.Data.DataView
        Get
            Return MyBase.DataView
        End Get
    End Property

    ''' <summary>
    ''' Implements the IBaseMasterView flag; getter and setter touch nothing but the private field.
    ''' </summary>
    Public Overridable Property EnableLogicForRefreshIfMarkedOutOfDate() As Boolean Implements IBaseMasterView.EnableLogicForRefreshIfMarkedOutOfDate
        Get
            Return bEnableLogicForRefreshIfMarkedOutOfDate
        End Get
        Set(ByVal value As Boolean)
            bEnableLogicForRefreshIfMarkedOutOfDate = value
        End Set
    End Property

    Public Function GetByDataRow(ByVal dr As System.Data.DataRow) As IBaseEntity Implements IBaseMasterView.GetByDataRow

    End Function


    Public Function IsViewMarkedOutOfDate() As Boolean Implements IBaseMasterView.IsViewMarkedOutOfDate

    End Function

    Public Overrides Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity

    End Function

    Public Overrides Function Contains(ByVal id As Object) As Boolean

    End Function


    Public Sub Refresh() Implements IBaseMasterView.Refresh

    End Sub

    Public Sub MarkOutOfDate() Implements IBaseMasterView.MarkOutOfDate

    End Sub

    Friend Sub MarkViewCurrent() Implements IBaseMasterView.MarkViewCurrent

    End Sub

    Public Sub RefreshIfMarkedOutOfDate() Implements IBaseMasterView.RefreshIfMarkedOutOfDate

    End Sub

#Region " IBaseMasterView (019) "

    ''' <summary>
    ''' The row whose GUID column holds remoteID, or Nothing.
    ''' </summary>
    Public Function GetDataRowByRemoteID(ByVal remoteID As String) As DataRow Implements IBaseMasterView.GetDataRowByRemoteID
        ' Linear scan of every row, so cost grows with table size; if several rows share a remote
        ' ID, the first one in Rows order wins.
        For Each row As DataRow In DataTable.Rows
            ' The RowState test comes first because reading a field of a deleted DataRow throws.
            ' Convert.ToString lets a non-string GUID column be compared by its text form,
            ' case-sensitively under the default binary compare.
            If row.RowState <> DataRowState.Deleted AndAlso Convert.ToString(row(GUIDFieldName)) = remoteID Then Return row
        Next
        Return Nothing
    End Function

    Public Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements IBaseMasterView.GetByRemoteID
        Dim row As DataRow = GetDataRowByRemoteID(remoteID)
        ' An unknown ID, or one held only by a deleted row, yields Nothing here without calling
        ' GetByDataRow.
        If row Is Nothing Then Return Nothing
        Return GetByDataRow(row)
    End Function

#End Region

End Class
