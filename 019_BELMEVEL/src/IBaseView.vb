Imports System.Collections
Imports System
Imports System.Data

''' <summary>
''' Base for all views. It wraps an ADO.NET DataTable, exposes its rows as entities, and must be
''' disposed by its owner.
''' </summary>
Public Interface IBaseView
    Inherits IDisposable


#Region "Properties"

    ''' <summary>
    ''' Get or set the underlying DataTable which stores the view.
    ''' </summary>
    ''' <value>The DataTable that represents the view.</value>
    ''' <returns>The DataTable that represents the view.</returns>
    ''' <remarks></remarks>
    Property DataTable() As DataTable

    ''' <summary>
    ''' Provides access to the data view associated with this view.
    ''' </summary>
    ''' <value>A DataView to manipulate this master view.</value>
    ''' <returns>A DataView to manipulate this master view.</returns>
    ''' <remarks>
    ''' The first time this property is accessed it will create the 
    ''' internal data view, populating it and keeping it updated to 
    ''' enable future access to it.
    ''' </remarks>
    ReadOnly Property DataView() As DataView

    ''' <summary>
    ''' Indicates if the view is loaded (ready to use).
    ''' </summary>
    ''' <remarks>Consider the view fully loaded if any rows were retrieved 
    ''' from the source.</remarks>
    Property IsLoaded() As Boolean

    ''' <summary>
    ''' Flag to indicate that records within this view are partially populated from the server. And when user select that record 
    ''' view will reload record completely.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>Set this to True when view is populated with partial field</remarks>
    Property IsPartialyLoaded() As Boolean

    ''' <summary>
    ''' Get or set the primary key for this view.
    ''' </summary>
    ''' <value>The primary key field that uniquely identifies 
    ''' registers in this view.</value>
    ''' <returns>The primary key field that uniquely identifies 
    ''' registers in this view.</returns>
    ''' <remarks>This parameter should be set before trying to add child 
    ''' entities to it.</remarks>
    Property PrimaryKeyFieldName() As String

    ''' <summary>
    ''' Get or set the underlying table which stores the view.
    ''' <seealso cref="DataTable"/>
    ''' </summary>
    ''' <value>The name of the table which stores the view.</value>
    ''' <returns>The name of the table which stores the view.</returns>
    ''' <remarks></remarks>
    Property TableName() As String

    ReadOnly Property ConnectionToken() As String

#End Region

#Region "Methods"

    ''' <summary>
    ''' The generic overload returns the entity already typed as T, so the call site needs no
    ''' cast; T must implement IBaseEntity.
    ''' </summary>
    Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity

    Function GetByPrimaryKey(Of T As IBaseEntity)(ByVal primaryKey As Integer) As T

    ''' <summary>
    ''' CreateRow and AddRow are separate steps, so a created row can be filled in before it is
    ''' added to the view.
    ''' </summary>
    Function CreateRow() As DataRow
    Sub AddRow(ByVal newRow As DataRow)
    ''' <summary>
    ''' RejectChanges reverts only to the last AcceptChanges, so changes are beyond undo once
    ''' AcceptChanges has run.
    ''' </summary>
    Sub AcceptChanges()

    ''' <summary>
    ''' Reject all changes made since the last AcceptChanges
    ''' </summary>
    Sub RejectChanges()

    ''' <summary>
    ''' Resets the underlying DataTable to its initial state.
    ''' </summary>
    ''' <remarks>This will remove all rows from the view and
    ''' also remove any table, column, constraint, relation or extended 
    ''' property collections that were defined at the table level. After 
    ''' clearing, the table will be left with no columns and no rows.</remarks>
    Sub Clear()

    ''' <summary>
    ''' Resets the Data Children dictionary.
    ''' </summary>
    Sub ClearChildList()

    ''' <summary>
    ''' Populates this view with a fresh set of data.
    ''' </summary>
    ''' <remarks>
    ''' <seealso cref="IBaseMasterView.Refresh()"/>
    ''' </remarks>
    Sub LoadView()

    ''' <summary>
    ''' The Integer overloads take an index, which is distinct from the primary key that
    ''' GetByPrimaryKey takes.
    ''' </summary>
    Function GetEntity(ByVal dr As DataRow) As IBaseEntity
    Function GetEntity(Of T As IBaseEntity)(ByVal dr As DataRow) As T
    Function GetEntity(ByVal index As Integer) As IBaseEntity
    Function GetEntity(Of T As IBaseEntity)(ByVal index As Integer) As T
    ''' <summary>
    ''' GetDataRowByPrimaryKey and Contains take the id as Object, unlike the Integer primaryKey
    ''' of GetByPrimaryKey.
    ''' </summary>
    Function GetDataRowByPrimaryKey(ByVal id As Object) As DataRow

    Function Contains(ByVal id As Object) As Boolean
    ReadOnly Property Count() As Integer

#End Region

#Region "Properties"

    ''' <summary>
    ''' Maintain a collection of Data child data.ids.
    ''' </summary>
    ''' <value>Unique values representing all rows added as children of this view.</value>
    ''' <returns>Unique values representing all rows added as children of this view.</returns>
    ReadOnly Property ChildList() As ArrayList

#End Region

End Interface
