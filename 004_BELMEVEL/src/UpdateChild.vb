' Loads hierarchical master tables over SQL Server into a Tree from BELMEVEL.Collections, then
' writes Group and VoucherType rows back with one UPDATE per row. The connection-string
' constructor opens the SqlConnection that GetDataTable, UpdateChildFields and the properties
' derived from it depend on, and Dispose closes it. The routines marked obsolete also read
' sequences through the OleDb connection cn, so Connection must be set before GetSequence runs.
' FillTree walks any collection recursively, calling itself on every element.
Imports BELMEVEL.Collections
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Public Class UpdateChild
    Implements IDisposable
    ''' <summary>
    ''' One Tree is shared by every update and cleared before each source row is added.
    ''' </summary>
    Dim childTree As New Tree
    Dim cn As OleDbConnection
    Dim Sqlcn As SqlConnection
    Dim mIsFromMaster As Boolean
    Dim mIsSQLServer As Boolean

    Property SqlConnection() As SqlConnection
        Get
            Return SqlCn
        End Get
        Set(ByVal Value As SqlConnection)
            Sqlcn = Value
        End Set
    End Property

    Property Connection() As OleDbConnection
        Get
            Return cn
        End Get
        Set(ByVal Value As OleDbConnection)
            cn = Value
        End Set
    End Property

    Private Property IsFromMaster() As Boolean
        Get
            Return mIsFromMaster
        End Get
        Set(ByVal Value As Boolean)
            mIsFromMaster = Value
        End Set
    End Property

    ''' <summary>
    ''' This property and the two after it read from Sqlcn. The connection-string constructor or the
    ''' SqlConnection property must therefore have set it first.
    ''' </summary>
    Private ReadOnly Property ServerName() As String
        Get
            Return Sqlcn.DataSource
        End Get
    End Property

    Private ReadOnly Property DatabaseName() As String
        Get
            Return Sqlcn.Database
        End Get
    End Property

    Private ReadOnly Property ConnectionString() As String
        Get
            Return Sqlcn.ConnectionString
        End Get
    End Property

    Private Property IsSQLServer() As Boolean
        Get
            Return mIsSQLServer
        End Get
        Set(ByVal Value As Boolean)
            mIsSQLServer = Value
        End Set
    End Property

#Region " Constructor and Destructor "
    ''' <summary>
    ''' Leaves both connections unset, so SqlConnection or Connection must be assigned before any
    ''' query.
    ''' </summary>
    Public Sub New()
        isSQLServer = False
    End Sub

    Public Sub New(ByVal connectionString As String)
        SqlConnection = New SqlConnection()
        SqlConnection.ConnectionString = connectionString

        ' The connection is opened here and stays open until Dispose.
        SqlConnection.Open()
        isSQLServer = True
    End Sub
#End Region

#Region "Update Account Group"
    ''' <summary>
    ''' Runs sSQL over the shared SqlConnection and returns every row in a new DataTable. A query
    ''' with no matches gives a table with columns but no rows.
    ''' </summary>
    Private Function GetDataTable(ByVal sSQL As String) As DataTable
        Dim da As SqlDataAdapter
        Dim res As New DataTable
        da = New SqlDataAdapter(sSQL, SqlConnection)

        da.Fill(res)

        Return res
    End Function

    Private Sub UpdateChildFields(ByVal dt As DataTable, ByVal updateQuery As String)
        Dim i As Integer
        ' Holds column index 0, which is passed to every Tree.Add call.
        Dim column() As Integer = {0}
        Dim masterIDs As String = ""
        Dim comma As String = ""

        For i = 0 To dt.Rows.Count - 1
            childTree.Clear()
            ' The row's columns are used by position: 0 and 1 first, then 4 and 3, with the whole
            ' row attached. Column 2 becomes DefaultView, so the selected table must keep this
            ' column order.
            childTree.Add(dt.Rows(i).Item(0), dt.Rows(i).Item(1), 0, False, 0, 0, 1, 0, 0, dt.Rows(i).Item(4), dt.Rows(i).Item(3), dt.Rows(i), column)
            childTree.DefaultView = dt.Rows(i).Item(2)
            FillTree(childTree)
        Next

        ' The keys of the root's children are numbered from 1 and joined with commas. For example,
        ' keys 3, 7 and 9 give "3,7,9", which fills the {0} of updateQuery.
        For i = 1 To childTree.Root.Count
            masterIDs &= comma & childTree.GetItem(i, childTree.Root, childTree.Root).Key
            comma = ","
        Next
        ' dt is replaced here, so the UPDATE loop below runs over the Group rows picked by the
        ' collected keys, not over the source table.
        dt = GetDataTable(String.Format(updateQuery, masterIDs))

        For i = 1 To childTree.Root.Count
            childTree.GetItem(i, childTree.Root, childTree.Root).ImageIndex = 1
            childTree.GetItem(i, childTree.Root, childTree.Root).ImageSelectedIndex = 2
            FillTree(childTree.GetItem(i, childTree.Root, childTree.Root))
        Next

        ' Now update Alter Company Group Query.
        For i = 0 To dt.Rows.Count - 1
            ' Each fetched Group row is written back by its GroupID with its own ParentID,
            ' Heading, PrimaryGroup and Expanded values.
            SQLExecute(String.Format("UPDATE Group SET ParentID = {0}, Heading = {1}, PrimaryGroup = {2}, Expanded = {3} where GroupID = {4}", _
                 dt.Rows(i).Item("ParentID"), _
                 dt.Rows(i).Item("Heading"), _
                 dt.Rows(i).Item("PrimaryGroup"), _
                dt.Rows(i).Item("Expanded"), _
                 dt.Rows(i).Item("GroupID")), SqlConnection)
        Next
    End Sub

    Private Sub FillTree(ByVal list As ICollection)
        Dim obj As Object
        For Each obj In list
            FillTree(obj)
        Next obj
    End Sub
    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Only the SqlConnection is closed; the OleDb connection set through Connection is not
        ' touched.
        If SqlCn IsNot Nothing Then
            SqlCn.Close()
        End If
    End Sub

#End Region

#Region " Updating the tables "

    ''' <summary>
    ''' Reads tableName ordered by its "&lt;tableName&gt;Id" column, so Godown is ordered by
    ''' GodownId. UpdateChildFields then selects Group rows matching the collected keys, whichever
    ''' table was read.
    ''' </summary>
    Private Sub UpdateTable(ByVal tableName As String, ByVal parentField As String)
        Dim dt As System.Data.DataTable
        Dim updateGroup As String = "Select * from Group WHERE GroupID IN({0})"

        dt = GetDataTable("SELECT * from " & tableName & " order by " & tableName & "Id asc")

        UpdateChildFields(dt, updateGroup)
    End Sub
    Public Sub UpdateGodown()
        UpdateTable("Godown", "Parent")
    End Sub
    Public Sub UpdateGroup()
        UpdateTable("Group", "ParentId")
    End Sub
    Public Sub UpdateCostCentre()
        UpdateTable("CostCentre", "ParentID")
    End Sub
    Public Sub UpdateStockGroup()
        UpdateTable("StockGroup", "ParentID")
    End Sub
    Public Sub UpdateStockCategory()
        UpdateTable("StockCategory", "ParentID")
    End Sub
    Public Sub UpdateBudget()
        UpdateTable("Budget", "ParentID")
    End Sub
    Public Sub UpdateItemKeyword()
        UpdateTable("ItemKeyword", "ParentID")
    End Sub
    <Obsolete("Obsolete in version 1.4.0.5")> _
    Public Sub UpdateVoucherType()

        ' Rows are ordered by base type and then by id, so a row's position i + 1 becomes its
        ' Sequence.
        Dim sSQL As String = "SELECT * from VoucherType Order by BaseVoucherTypeID,VoucherTypeID asc"
        Dim daVoucherType As SqlDataAdapter
        Dim dt As New DataTable
        Dim i As Integer
        Dim column() As Integer = {0}

        daVoucherType = New SqlDataAdapter(sSQL, SqlConnection)
        daVoucherType.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            childTree.Clear()
            childTree.Add(dt.Rows(i).Item(0), dt.Rows(i).Item(1), 0, False, 0, 0, 1, 0, 0, dt.Rows(i).Item(4), dt.Rows(i).Item(3), dt.Rows(i), column)
            childTree.DefaultView = dt.Rows(i).Item(2)
            FillTree(childTree)
        Next

        For i = 1 To childTree.Root.Count
            childTree.GetItem(i, childTree.Root, childTree.Root).ImageIndex = 1
            childTree.GetItem(i, childTree.Root, childTree.Root).ImageSelectedIndex = 2
            FillTree(childTree.GetItem(i, childTree.Root, childTree.Root))
        Next

        ' Now update Alter VoucherType Query.
        For i = 0 To dt.Rows.Count - 1
            ' A row with a parent takes HeadingSequence from the parent's stored Sequence, and a
            ' row whose parent id is 0 gets 0. BaseVoucherTypeSequence comes from the base type in
            ' both branches.
            If dt.Rows(i).Item("ParentVoucherTypeID") <> 0 Then
                sSQL = "Update VoucherType Set Sequence = " & i + 1 & " , " _
                & " HeadingSequence = " & GetSequence(dt.Rows(i).Item("ParentVoucherTypeID")) & ", " _
                & " BaseVoucherTypeSequence = " & GetSequence(dt.Rows(i).Item("BaseVoucherTypeID")) & " " _
                & " where VoucherTypeID = " & dt.Rows(i).Item("VoucherTypeID")
            Else
                sSQL = "Update VoucherType Set Sequence = " & i + 1 & " , " _
                & " HeadingSequence = 0, " _
                & " BaseVoucherTypeSequence = " & GetSequence(dt.Rows(i).Item("BaseVoucherTypeID")) & " " _
                & " where VoucherTypeID = " & dt.Rows(i).Item("VoucherTypeID")
            End If

            ' Each statement runs on a new connection of its own, through ExecuteNonQuery below.
            Call ExecuteNonQuery(sSQL)

        Next

    End Sub

    <Obsolete("Obsolete in version 1.4.0.5")> _
    Private Function GetSequence(ByVal ID As Integer) As Integer
        Dim daVoucherType As OleDbDataAdapter
        Dim dt As New DataTable
        Dim found As Boolean
        Dim i As Integer

        ' Reads through the OleDb connection cn, not Sqlcn. Returns the first non-null Sequence
        ' among the matching rows, or 0 when there is none, for example for an id with no row.
        daVoucherType = New OleDbDataAdapter("SELECT * From VoucherType WHERE VoucherTypeID = " & ID, cn)
        daVoucherType.Fill(dt)

        For i = 0 To dt.Rows.Count - 1

            If Not dt.Rows(i).Item("Sequence") Is System.DBNull.Value Then
                found = True
                GetSequence = dt.Rows(i).Item("Sequence")
                Exit For
            End If

        Next

        If Not found Then
            ' If not found then return the default sequence 0
            GetSequence = 0
        End If
    End Function

    <Obsolete("Obsolete in version 1.4.0.5")> _
    Private Sub UpdateVoucherTypeTable()

    End Sub

#End Region

#Region "Private helper functions"
    ''' <summary>
    ''' Kills each server process that uses the database named by Sqlcn, on the server given by
    ''' Sqlcn's DataSource.
    ''' </summary>
    Private Sub closeActiveConnections()
        Dim svrConnection As ServerConnection
        Dim sqlServer As Server
        Dim processId As Integer

        sqlServer = New Server(ServerName)

        svrConnection = New ServerConnection(sqlServer.Name)
        Dim processes As DataSet
        processes = sqlServer.GetActiveDBProcesses(DatabaseName)
        With processes.Tables(0)
            For i As Integer = 0 To .Rows.Count - 1
                processId = .Rows(i).Item("spid")

                sqlServer.KillProcess(processId)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Drops everything up to and including the first semicolon, so "Provider=X;Data Source=Y"
    ''' gives "Data Source=Y". With no semicolon, IndexOf gives -1 and the whole string comes back.
    ''' </summary>
    Private Function RemoveProvider(ByVal connectionString As String) As String
        Dim i As Integer
        i = connectionString.IndexOf(";")

        Return connectionString.Substring(i + 1)
    End Function

    Private Sub ExecuteNonQuery(ByVal queryString As String)
        Dim sqlConn As SqlConnection
        Dim command As SqlCommand


        Try
            ' Opens a fresh SqlConnection from Sqlcn's connection string for this one statement.
            ' The Finally closes it once it is open.
            sqlConn = New SqlConnection(ConnectionString)
            command = New SqlCommand(queryString, sqlConn)

            sqlConn.Open()

            command.ExecuteNonQuery()

        Finally
            If sqlConn.State = Data.ConnectionState.Open Then
                Call sqlConn.Close()
            End If

        End Try

    End Sub

#End Region

End Class
