' Gives views of master records (views with no owning entity) their shared lookups on top of
' BaseView. Rows come from BaseView's DataTable, which loads itself on first access. Lookups by
' primary key or by the RemoteID column scan that table row by row, skip deleted rows and hand the
' match to GetEntity. GetEntity reuses the entity already wrapping that row, or creates, marks and
' registers one, so repeated lookups return the same object. The Contains, Count, DataTable,
' DataView and GetByPrimaryKey overrides only pass through to BaseView.
Imports System.Data

<Serializable()>
Public MustInherit Class BaseMasterView
    Inherits BaseView
    Implements IBaseMasterView

    ''' <summary>
    ''' These overloads mirror BaseView's constructors that take no owner entity, so a master
    ''' view is never given an owner.
    ''' </summary>
    ''' <summary>A master view whose table and query come from the derived view.</summary>
    Public Sub New()
        ' Table name and key column start as empty strings and nothing loads here, so a derived
        ' view must set TableName or override its queries before the first DataTable access.
        MyBase.New("", "")
    End Sub

    ''' <summary>
    ''' With bLoadAllData True the rows are read inside BaseView's constructor, so an overridden
    ''' GetViewQuery runs before the derived constructor's body has set anything.
    ''' </summary>
    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal bLoadAllData As Boolean)
        MyBase.New(sTableName, sPrimaryKeyFieldName, bLoadAllData)

    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String)
        MyBase.New(sTableName, sPrimaryKeyFieldName)

    End Sub

    Public Sub New(ByVal sTableName As String, _
                   ByVal sPrimaryKeyFieldName As String, _
                   ByVal sFilter As String)
        MyBase.New(sTableName, sPrimaryKeyFieldName, sFilter)

    End Sub

    ''' <summary>
    ''' BaseView compares keys as strings, so id 5 matches a key of "5"; Nothing, deleted rows and a
    ''' table without the key column give False.
    ''' </summary>
    Public Overloads Overrides Function Contains(ByVal id As Object) As Boolean
        Return MyBase.Contains(id)
    End Function


#Region " Properties "

    ''' <summary>
    ''' Rows.Count still counts rows marked Deleted until changes are accepted, and reading it loads
    ''' the table if needed.
    ''' </summary>
    Public Overrides ReadOnly Property Count() As Integer
        Get
            Return MyBase.Count
        End Get
    End Property


    Protected Friend Overrides Property DataTable() As DataTable
        Get
            Return MyBase.DataTable
        End Get
        Set(ByVal value As DataTable)
            MyBase.DataTable = value
        End Set
    End Property

    Public Overrides ReadOnly Property DataView() As DataView
        Get
            Return MyBase.DataView
        End Get
    End Property

    Public Overridable Property EnableLogicForRefreshIfMarkedOutOfDate() As Boolean Implements IBaseMasterView.EnableLogicForRefreshIfMarkedOutOfDate

#End Region

#Region " Public Methods "

    Public Function GetDataRowByRemoteID(ByVal remoteID As String) As DataRow Implements IBaseMasterView.GetDataRowByRemoteID
        ' Reading DataTable here can trigger the first load of the view.
        If remoteID Is Nothing OrElse Not DataTable.Columns.Contains("RemoteID") Then Return Nothing
        For Each r As DataRow In DataTable.Rows
            ' Deleted rows are skipped first because reading their fields would throw; a DBNull
            ' RemoteID reads as "", so remoteID "" matches such a row.
            If r.RowState <> DataRowState.Deleted AndAlso CStr(If(IsDBNull(r("RemoteID")), "", r("RemoteID"))) = remoteID Then Return r
        Next
        Return Nothing
    End Function

    Protected Function BaseGetByRemoteID(ByVal remoteID As String) As IBaseEntity
        Return GetByRemoteID(remoteID)
    End Function

    ''' <summary>The record whose key column holds remoteID.</summary>
    Protected Overloads Function GetByRemoteID(ByVal remoteID As String, ByVal sTableName As String, ByVal sKeyFieldName As String, Optional ByVal sQuery As String = Nothing, Optional ByVal entityType As Type = Nothing) As IBaseEntity
        ' The query runs only while the view is unloaded; afterwards the rows already held are
        ' searched.
        If Not String.IsNullOrEmpty(sQuery) AndAlso Not IsLoaded Then DataTable = GetDataTable(sQuery) : IsLoaded = True
        Return GetEntity(GetDataRowByPrimaryKey(remoteID))
    End Function

    Public Overridable Overloads Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements IBaseMasterView.GetByRemoteID
        ' A Nothing row yields Nothing; otherwise the same entity comes back on every call for
        ' that row.
        Return GetEntity(GetDataRowByRemoteID(remoteID))
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity Implements IBaseView.GetByPrimaryKey
        Return BaseGetByPrimaryKey(primaryKey)
    End Function

    Public Function GetByDataRow(ByVal dr As DataRow) As IBaseEntity Implements IBaseMasterView.GetByDataRow

    End Function

    Public Function IsViewMarkedOutOfDate() As Boolean Implements IBaseMasterView.IsViewMarkedOutOfDate

    End Function

    Public Sub MarkOutOfDate() Implements IBaseMasterView.MarkOutOfDate

    End Sub

    Friend Sub MarkViewCurrent() Implements IBaseMasterView.MarkViewCurrent

    End Sub 'MarkViewCurrent

    Public Sub Refresh() Implements IBaseMasterView.Refresh

    End Sub 'Refresh

    Public Sub RefreshIfMarkedOutOfDate() Implements IBaseMasterView.RefreshIfMarkedOutOfDate


    End Sub 'RefreshIfMarkedOutOfDate

#End Region

    Public Overrides Sub Dispose()

    End Sub 'Dispose 

End Class
