Imports System
Imports System.Data
Imports System.ComponentModel
Imports BELMEVEL.DAL
Imports System.Text
Imports BELMEVEL.Common
Imports BELMEVEL.Common.DataSetBuilder
Imports log4net.ApplicationLog
Imports BELMEVEL.Utilities
Imports BELMEVEL.Common.QueryLib
Imports System.Xml

#Region "StockCategory Class"
<Serializable()> _
Public Class StockCategory
    Inherits BaseMasterEntity
    Implements IStockCategory


#Region "private member variables"
    Private Shared ReadOnly logger As log4net.ILog = log4net.LogManager.GetLogger(GetType(StockCategory))
    ''' <summary>
    ''' Typed reference to the parent view. It stays Nothing when the parameterless constructor
    ''' is used.
    ''' </summary>
    Private m_view As StockCategoryView
#End Region

#Region "Constructors"
    Shared Sub New()
    End Sub

    Public Sub New(ByVal _view As StockCategoryView, ByVal row As DataRow)
        MyBase.New(_view, row)
        m_view = _view
    End Sub

    Public Sub New(ByVal _view As StockCategoryView)
        MyBase.New(_view)
        m_view = _view
    End Sub

    Public Sub New()
        ' Creates a category with no view, so View and GetView return Nothing for it.
        MyBase.New(Nothing)
    End Sub

#End Region

#Region "Interface Functions"

#Region "IStockCategory"
    ''' <summary>
    ''' Returns the reference to the parent view
    ''' </summary>
    ''' <value></value>
    <Browsable(False)> _
    Public ReadOnly Property View() As IStockCategoryView Implements IStockCategory.View
        Get
            Return m_view
        End Get
    End Property

    '''<summary>
    ''' Returns the unique remote identifier for this object. This is assigned by Tally via the 
    ''' GUID property of the STOCKGROUP node
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property RemoteID() As String Implements IStockCategory.RemoteID
        Get
            ' Read-only. GetByRemoteID on the view is the lookup path for this value.
            Return Me.GetFieldValue(PPStockCategoryConst.GUID)
        End Get
    End Property

    '''<summary>
    ''' Returns the current version number of this object. Any version changes to the underlying company resource
    ''' will be reflected in this object when the CompanyView is refreshed.
    ''' </summary>
    ''' <value></value>
    Private Property AlterID() As Integer
        Get
            ' Reads as 0 while the field is unset, instead of failing on a missing value.
            Return Me.GetFieldValue(PPStockCategoryConst.ALTERID, 0)
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(PPStockCategoryConst.ALTERID, Value)


        End Set
    End Property
    ''' <summary>
    ''' Returns the name for the stock category
    ''' </summary>
    ''' <value></value>
    Public Property StockCategoryName() As String Implements IStockCategory.StockCategoryName
        Get
            Return GetFieldValue(PPStockCategoryConst.CATEGORYNAME)
        End Get
        Set(ByVal Value As String)
            SetFieldValue(PPStockCategoryConst.CATEGORYNAME, Value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the parent stock category under which this stock category resides.
    ''' </summary>
    ''' <value></value>
    Public Property ParentStockCategory() As IStockCategory Implements IStockCategory.ParentStockCategory
        Get
            ' The parent is resolved on demand from the stored reference. The setter stores
            ' whatever entity is passed, including Nothing.
            Return CType(GetOnDemandFieldValue(PPStockCategoryConst.PARENTCATEGORY, GetType(IStockCategory)), IStockCategory)
        End Get
        Set(ByVal Value As IStockCategory)
            SetFieldValue(PPStockCategoryConst.PARENTCATEGORY, Value)
        End Set
    End Property

    ''' <summary>
    ''' Held only in memory, not in a field, so it is never persisted and is lost when the
    ''' entity is reloaded.
    ''' </summary>
    Private m_refreshUnder As Boolean
    ''' <summary>
    ''' Flag which indicates that a UI refresh is to be performed after the stock ledger creation operation is
    ''' completed
    ''' </summary>
    ''' <value>True or False</value>
    Public Property RefreshUnder() As Boolean
        Get
            Return Me.m_refreshUnder
        End Get
        Set(ByVal Value As Boolean)
            Me.m_refreshUnder = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so callers can split or append without a
    ''' null check.
    ''' </summary>
    Private m_child As String = String.Empty
    ''' <summary>
    ''' Returns the textual list of all the child group uniques which are under this item.
    ''' Each item is comma separated.
    ''' </summary>
    ''' <value></value>
    Public Property Childs() As String
        Get
            Return m_child
        End Get
        Set(ByVal Value As String)
            m_child = Value
        End Set

    End Property

    ''' <summary>
    ''' Overrides the base function and persists the app object in the database
    ''' </summary>
    Public Overrides Sub Save() Implements IStockCategory.Save
        MyBase.Save()
    End Sub

    ''' <summary>
    ''' Tries to save this object as a new object with the unique being the parameter.
    ''' Usually this function is called to do a SaveAS operation
    ''' </summary>
    ''' <param name="newName">The new name by which this entity should be saved</param>
    Public Sub SaveAs(ByVal newName As String) Implements IStockCategory.SaveAs
        MyBase.SaveAs(newName)

        'To suppress any refresh on the inventory view
        m_refreshUnder = False
        ' This save runs after the flag is cleared. RefreshUnder stays False afterwards until
        ' a caller sets it again.
        MyBase.Save()

    End Sub

    ''' <summary>
    ''' Tries to delete this object from the database. The app object becomes invalid after this operation.
    ''' </summary>
    Public Overrides Sub Delete() Implements IStockCategory.Delete
        ' Runs before MyBase.Delete, so the delete is not started ahead of the permission
        ' step.
        Me.HasPermissionToDelete()
        MyBase.Delete()
    End Sub

    ''' <summary>
    ''' Overrides the base function and adds the StockCategory specific validation logic
    ''' </summary>
    ''' <returns>True or False</returns>
    Public Overrides Function IsValid() As Boolean
        logger.Warn("IsValid called on stockdepartment ")
        If MyBase.IsValid() Then
            ' The category-specific rules apply only when the base validation passes.
            If Not InternalIsValid() Then
                Return False
            End If
            logger.Debug("Validation over for stockdepartment named " + Me.StockCategoryName)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Actual validation logic is in this function. Preferably to be called from IsValid() function
    ''' </summary>
    ''' <returns></returns>
    Private Function InternalIsValid() As Boolean
        'Check that StockCategory Name is not empty
        If Me.StockCategoryName Is Nothing OrElse Me.StockCategoryName.Trim() = String.Empty Then
            ' Rejects Nothing and whitespace-only names such as "   ". The message goes into
            ' ErrorMessages so the caller can report it.
            ErrorMessages.Add("StockCategory Name cannot be empty.")
            logger.Warn("StockCategory Name cannot be empty.")
            Return False
        End If

        If Me.StockCategoryName <> String.Empty Then

            ' Builds a view filtered on the exact name, which means one extra query for each
            ' validation.
            Dim stockcatView As New StockCategoryView(New CriteriaFilter(PPStockCategoryConst.CATEGORYNAME, CType(Me.StockCategoryName, Object)))
            ' This check applies only to new categories. Renames of existing ones are handled
            ' by the loop below, which can exclude the category's own row.
            If Not stockcatView Is Nothing AndAlso stockcatView.Count > 0 AndAlso Me.IsNew Then

                ErrorMessages.Add("StockCategory with same Name already exists.")
                logger.Warn("StockCategory with same Name already exists.")
                Return False
            End If
        End If
        Dim m_stockcatview As IStockCategoryView

        'check that a group by the same name under the same parent does not exist
        If Me.StockCategoryName <> String.Empty Then
            ' Compares names only, against every category in the company view. The parent is
            ' not taken into account.
            m_stockcatview = CurrentCompany.View.StockCategoryView
            If Not m_stockcatview Is Nothing Then
                For stockcategory As Integer = 0 To m_stockcatview.Count - 1
                    ' A new category clashes with any equal name. An existing one clashes only
                    ' with a different ID. For example, if ID 7 is "Raw" and ID 9 is also
                    ' "Raw", saving 7 fails, but if only ID 7 has that name, it passes.
                    If ((Me.IsNew AndAlso m_stockcatview.GetEntity(Of IStockCategory)(stockcategory).StockCategoryName = Me.StockCategoryName) OrElse _
                        (Not Me.IsNew AndAlso m_stockcatview.GetEntity(Of IStockCategory)(stockcategory).PrimaryKey <> Me.PrimaryKey AndAlso m_stockcatview.GetEntity(Of IStockCategory)(stockcategory).StockCategoryName = Me.StockCategoryName)) Then
                        ErrorMessages.Add("StockCategory name already exists.")
                        logger.Warn("StockCategory already exists for " + Me.StockCategoryName)
                        ' Stops at the first clash, so at most one error is logged for each
                        ' call.
                        Return False
                    End If
                Next
            End If
        End If
        Return True
    End Function

    'check permission to persist the ledger into the database
    Private Sub HasPermissionToSave()
        logger.Info("Permission Checks")
    End Sub

    Private Sub HasPermissionToDelete()
        logger.Info("Permission Checks")
        GeneralValidation.HasPermissionToDelete(WID.Masters.Inventory.StockCategories)
    End Sub
#End Region

#End Region

#Region "Protected Functions"
    Protected Overrides Sub SetDefault()
        'Do nothing for now
    End Sub


    ''' <summary>
    ''' Returns the view object containing this stock category.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Persists the content of this object in the database
    ''' </summary>
    ''' <returns></returns>
    Private Function InternalSave() As Boolean
        Return True
    End Function
#End Region

#Region "Overriden Functions"
    ''' <summary>
    ''' Tries to load data corresponding to an XML data sent by the Tally Interface
    ''' </summary>
    ''' <param name="xml">XMLContent</param>
    ''' <returns>True or False</returns>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    ''' <summary>
    ''' Returns an XML representation of this object as a TallyMessages object.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' The only operation allowed via XML is a create operation. However as of now we
    ''' are not decided about this. We may have to operate on XML for other operations as well.
    ''' </remarks>
    Public Overrides Function GetXML() As String
        Return Nothing
    End Function

    'Alias creation
    Public Function CreateAliasRow() As IAliasStockCategory Implements IStockCategory.CreateAliasRow

    End Function

    ''' <summary>
    ''' Returns the alias view which stores the stock category name over various languages
    ''' </summary>
    ''' <value></value>
    <Browsable(False)> _
    Public ReadOnly Property [Alias]() As IAliasStockCategoryView Implements IStockCategory.[Alias]
        Get
            Return Nothing
        End Get
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        logger.Info("StockCategory Disposed ID: " + Me.PrimaryKey.ToString())
    End Sub

#End Region

End Class
#End Region

#Region "StockCategoryView Class"
<Serializable()> _
Public Class StockCategoryView
    Inherits BaseMasterView
    Implements IStockCategoryView
    Private Shared ReadOnly logger As log4net.ILog = log4net.LogManager.GetLogger(GetType(StockCategoryView))

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="bLoadAllData"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal bLoadAllData As Boolean)
        ' Both constructors bind to the same table and prefix, and bLoadAllData does not
        ' change that here.
        MyBase.New(PPStockCategoryConst.sqlTable, PPStockCategoryConst.NAMESPACEPREFIX)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        MyBase.New(PPStockCategoryConst.sqlTable, PPStockCategoryConst.NAMESPACEPREFIX)
    End Sub

    ''' <summary>
    ''' This constructor is additionally called from the StockGroupView(CriteriaFilter) constructor.
    ''' </summary>
    ''' <param name="sFilter">Filter Condition </param>
    ''' <remarks>
    ''' The only purpose of the filter is that it generates a sql condition into the WHERE clause. This sql condition
    ''' is directly used to generate the viewquery since all view queries follows the construct
    ''' select * from Ledger WHERE &lt;FILTER CLAUSE&gt;
    ''' </remarks>
    Public Sub New(ByVal sFilter As String)
        ' The filter string is passed to the base, which uses it as the WHERE condition of the
        ' view query.
        MyBase.New(PPStockCategoryConst.sqlTable, PPStockCategoryConst.NAMESPACEPREFIX, sFilter)
    End Sub

#End Region

#Region "IStockCategoryView"

    ''' <summary>
    ''' Creates a new StockCategory entity for storage in this view
    ''' </summary>
    Public Function CreateStockCategory() As IStockCategory Implements IStockCategoryView.CreateStockCategory
        ' The base creates the child, and the cast assumes it is an IStockCategory, as
        ' GetEntityFromDataRow produces.
        Return CType(MyBase.BaseCreate(), IStockCategory)
    End Function

    ''' <summary>
    ''' Retrieves a StockCategory entity corresponding to the ID of the entity specified.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity Implements IStockCategoryView.GetByPrimaryKey
        ' CType passes Nothing through unchanged, so an unknown ID returns whatever the base
        ' returns for it.
        Return CType(MyBase.BaseGetByPrimaryKey(id), IStockCategory)
    End Function


    ''' <summary>
    ''' Retrieves a StockCategory entity corresponding to the remoteID specified.
    ''' </summary>
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements IStockCategoryView.GetByRemoteID
        Return CType(MyBase.GetByRemoteID(remoteID), IStockCategory)
    End Function


#End Region

#Region "Protected Functions"
    ''' <summary>
    ''' Returns the corresponding StockCategory entity for the DataRow passed.
    ''' </summary>
    ''' <param name="row">DataRow representing a StockCategory entity.</param>
    ''' <returns></returns>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Every loaded row is wrapped in a new StockCategory parented to this view.
        Return New StockCategory(Me, row)
    End Function

    ''' <summary>
    ''' Returns the view query which is used to load StockCategories when LoadAllData is
    ''' called in the constructor.
    ''' </summary>
    ''' <remarks></remarks>
    ''' <summary>The view query already holds the filter (GetWhereClauseForChildsInViewsForEntity).</summary>
    Protected Overrides Function GetFileteredViewQuery() As String
        Return GetViewQuery()
    End Function

    Protected Overrides Function GetViewQuery() As String
        Dim query As New StringBuilder

        ' Categories are read from the LEDGER table. Selecting all columns keeps every field
        ' the properties read available.
        query.Append("SELECT LEDGER.*")
        query.Append(" FROM LEDGER")
        'get the where clause
        query.Append(GetWhereClauseForChildsInViewsForEntity(QueryLib.SQL_TABLE_LEDGER))
        ' Sorting by name makes the index order used by Count and Item follow the name, as in
        ' the duplicate check in InternalIsValid.
        query.Append(" ORDER BY ledger.name")
        logger.Info(" GetViewQuery for StockCategoryView called")
        Return query.ToString()
    End Function
#End Region
#Region "Public functions"

    ''' <summary>
    ''' Returns an XML description of all StockCategories contained in this view
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetXML() As String
        Return Nothing
    End Function

#End Region
End Class
#End Region
