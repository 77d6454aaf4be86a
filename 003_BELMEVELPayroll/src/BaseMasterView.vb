''' <summary>
''' This adds out-of-date marking, refreshing and remote-ID lookups to BaseView for master
''' lists.
''' </summary>
<Serializable()> Public MustInherit Class BaseMasterView
    Inherits BaseView
    Implements IBaseMasterView


    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal bLoadAllData As Boolean)
        ' Each constructor passes its table name, key field and load flag or filter on to the
        ' BaseView constructor of the same arguments.
        MyBase.New(sTableName, sPrimaryKeyFieldName, bLoadAllData)
    End Sub


    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String)
        MyBase.New(sTableName, sPrimaryKeyFieldName)
    End Sub


    Public Sub New(ByVal sTableName As String, ByVal sPrimaryKeyFieldName As String, ByVal sFilter As String)
        MyBase.New(sTableName, sPrimaryKeyFieldName, sFilter)
    End Sub


    ''' <summary>
    ''' Count, DataTable and DataView are Overridable in BaseView. Code in BaseView that reads
    ''' them therefore runs these versions for every master view.
    ''' </summary>
    Public Overrides ReadOnly Property Count() As Integer
        Get
        End Get
    End Property


    Protected Friend Overrides Property DataTable() As System.Data.DataTable
        Get
        End Get
        Set(ByVal value As System.Data.DataTable)
        End Set
    End Property


    Public Overrides ReadOnly Property DataView() As System.Data.DataView
        Get
        End Get
    End Property


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Identify if the logic willl be enabled to check whether till the client last loads this view, the 
    ''' views has been refreshed by some else. And refresh the views if they are modified.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Overridable Property EnableLogicForRefreshIfMarkedOutOfDate() As Boolean Implements IBaseMasterView.EnableLogicForRefreshIfMarkedOutOfDate
        Get
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Returns the Object Corresponding to the Row.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function GetByDataRow(ByVal dr As DataRow) As IBaseEntity Implements IBaseMasterView.GetByDataRow
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method tells if the View is Current or Not.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function IsViewMarkedOutOfDate() As Boolean Implements IBaseMasterView.IsViewMarkedOutOfDate
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Checks whether The View contains this ID or Not
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Overrides Function Contains(ByVal id As Object) As Boolean
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Returns the Object Corresponding to the Primary Key.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Overrides Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method Mark the View as Out of Date.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub MarkOutOfDate() Implements IBaseMasterView.MarkOutOfDate
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method tells if the View is Current or Not.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Friend Sub MarkViewCurrent() Implements IBaseMasterView.MarkViewCurrent
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method Refresh the View.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub Refresh() Implements IBaseMasterView.Refresh
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method Refresh the View If MarkedOutOfDate Property is set true.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub RefreshIfMarkedOutOfDate() Implements IBaseMasterView.RefreshIfMarkedOutOfDate
    End Sub
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' GetByRemoteID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements IBaseMasterView.GetByRemoteID
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' GetDataRowByRemoteID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Function GetDataRowByRemoteID(ByVal remoteID As String) As DataRow Implements IBaseMasterView.GetDataRowByRemoteID
    End Function
End Class
