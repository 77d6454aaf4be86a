Imports System
Imports System.Data
Imports BELMEVEL.DAL
Imports UtilityLibrary.Utility

#Region " CostCategory Class "

' ClassType : BaseMasterEntity 

<Serializable()> Public Class CostCategory
    Inherits BaseMasterEntity
    Implements ICostCategory

#Region "GetView  - override for local views"
    ''' <summary>
    ''' Shadows the base View with the typed interface. Every constructor hands the base a
    ''' CostCategoryView, so the conversion of MyBase.View to ICostCategoryView holds. A view of
    ''' another type would fail here at run time.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ICostCategoryView Implements ICostCategory.View
        Get
            Return MyBase.View
        End Get
    End Property
#End Region

#Region "Constructors   -   generated   -   handled"

    ''' <summary>
    ''' Called by CostCategoryView.GetEntityFromDataRow for a row the view does not yet hold.
    ''' That caller then adds the new entity to the view.
    ''' </summary>
    Sub New(ByVal _view As CostCategoryView, ByVal row As DataRow)
        MyBase.New(_view, row)

#Region "constructor code - user added"

#End Region

    End Sub

    Sub New(ByVal _view As CostCategoryView)
        MyBase.New(_view)

#Region "constructor code - user added"

#End Region

    End Sub

    ''' <summary>
    ''' Creates its own CostCategoryView, so a category built this way is not attached to any
    ''' existing view.
    ''' </summary>
    Sub New()
        MyBase.New(New CostCategoryView())

#Region "constructor code - user added"

#End Region

    End Sub

#End Region

#Region "Public Properties"

#Region " Private Variables "

    Private Property AlterID As Integer

#End Region

    Public ReadOnly Property RemoteID As String Implements ICostCategory.RemoteID
        Get
        End Get
    End Property

    ''' <summary>
    ''' These two flags are plain auto-properties. They are held on this object only, not in the
    ''' field store that FieldValue and SetFieldValue use.
    ''' </summary>
    Public Property AllocateNonRevenue As Boolean = False Implements ICostCategory.AllocateNonRevenue
    Public Property AllocateRevenue As Boolean = False Implements ICostCategory.AllocateRevenue

    Public Property CategoryName() As String Implements ICostCategory.CategoryName
        Get
            Return CStr(FieldValue("CategoryName"))
        End Get
        Set(ByVal Value As String)
            SetFieldValue("CategoryName", Value)
        End Set
    End Property

#End Region

#Region "Public Functions"

#Region "Delete"

    Public Overrides Sub Delete()
        ' Check user rights 
        HasPermissionToDelete()

#Region "before delete code - user added"


#End Region

        ' Do base class Delete operation

        MyBase.Delete()

    End Sub

#End Region

#Region "IsValid"
    Public Overrides Function IsValid() As Boolean
        Return InternalIsValid()

    End Function

    Private Function InternalIsValid() As Boolean

        Return True
    End Function

#End Region

#Region "Save "

    Public Overrides Sub Save()
        ' Check user rights 
        HasPermissionToSave()

#Region "before save code - user added"

#End Region

        InternalSave()

    End Sub

    ''' <summary>
    ''' Copies the record under newName. OldPrimaryKey is taken before the name changes, so it
    ''' describes the record as loaded. This path calls MyBase.Save directly, so InternalSave
    ''' does not run: AlterID is left as is and aliases are not saved here.
    ''' </summary>
    Public Sub SaveAs(ByVal newName As String) Implements ICostCategory.SaveAs
        ' Do the validation that would happen automatically in Save
        ' Check access permission
        HasPermissionToSave()

        Me.OldPrimaryKey = CreateOldPrimaryKey()
        CategoryName = newName

        ' Now save
        MyBase.Save()
    End Sub

#End Region
#End Region

#Region "Private Functions"

    Private Sub HasPermissionToSave()

#Region "Add permission check code here - user added"


#End Region


    End Sub

    Private Sub HasPermissionToDelete()

#Region "Add permission check code here - user added"


#End Region


    End Sub

    Protected Overrides Sub SetDefault()

    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

    ''' <summary>
    ''' AlterID starts at 1 for a new record and rises by one on each later save through this
    ''' object. For example, an add followed by two updates leaves it at 3.
    ''' </summary>
    Private Function InternalSave() As Boolean

        ' See if we're an insert or update
        If IsNew Then
            ' Seed the AlterID
            AlterID = 1
        Else
            AlterID += 1

        End If

        ' Save the record itself
        MyBase.Save()

        ' Save any children we may have
        [Alias].Update(PrimaryKey)

        ' Always returns true since failure generates an exception
        Return True

    End Function

#End Region

#Region " GetXML "

    ''' <summary>
    ''' Returns the record's XML followed by its aliases' XML, in that order, joined by plain
    ''' concatenation.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Dim XML As String

        ' Check user rights 
        HasPermissionToSave()

        ' GetXML
        XML = MyBase.GetXML()
        XML &= CType([Alias], BaseView).GetXML()

        ' Return what we've done 
        Return XML

    End Function

#End Region

#Region " LoadXML "

    Public Overrides Function LoadXML(ByVal Xml As System.String) As Boolean

        ' Check user rights 
        HasPermissionToSave()

    End Function
#End Region

#Region " Alias Object Accessor "

    ''' <summary>
    ''' The new alias is created in the alias view held by this entity. InternalSave
    ''' saves that same collection under this record's key.
    ''' </summary>
    Public Function CreateAliasRow() As IAliasCostCategory Implements ICostCategory.CreateAliasRow
        Return New AliasCostCategory(CType([Alias], AliasCostCategoryView))
    End Function

    ''' <summary>
    ''' Bracketed because Alias is a reserved word in Visual Basic.
    ''' </summary>
    Private m_alias As AliasCostCategoryView

    Public Shadows ReadOnly Property [Alias]() As IAliasCostCategoryView Implements ICostCategory.Alias
        Get
            If m_alias Is Nothing Then m_alias = New AliasCostCategoryView(Me)
            Return m_alias
        End Get
    End Property

#End Region


#Region "Dispose - generated"

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

#End Region


End Class

#End Region

#Region " CostCategoryView Class "

' ClassType : BaseMasterView

<Serializable()> Public Class CostCategoryView
    Inherits BaseMasterView
    Implements ICostCategoryView


#Region "Constructors       -   generated, handled"

    Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("CostCategory", "CostCategoryID", bLoadAllData)

#Region "Custom Views Add - base logic"

#End Region

    End Sub

    Sub New()
        MyBase.New("CostCategory", "CostCategoryID")

    End Sub

    Sub New(ByVal sFilter As String)
        MyBase.New("CostCategory", "CostCategoryID", sFilter)


    End Sub

#End Region

#Region " CreateCostCategory       -   generated,handled (taken out of code)"

    Public Function CreateCostCategory() As ICostCategory Implements ICostCategoryView.CreateCostCategory
        Return CType(MyBase.BaseCreate(), ICostCategory)
    End Function

#End Region

#Region " GetByPrimaryKey      -   generated, handled (taken out of code) "

    ''' <summary>
    ''' The return type stays IBaseEntity to match the override. CType throws
    ''' InvalidCastException if the base returns another entity type; Nothing passes through
    ''' unchanged.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return CType(MyBase.BaseGetByPrimaryKey(id), ICostCategory)
    End Function

#End Region

#Region " GetByRemoteID    -   generated - handled  "

    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
        Return CType(MyBase.BaseGetByRemoteID(remoteID), ICostCategory)
    End Function

#End Region

#Region " GetEntityFromDataRow         -   generated - handled       "

    ''' <summary>
    ''' A row already held by this view is resolved through the base. Otherwise a new entity is
    ''' built and added, so each row is added to the view once.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Dim CostCategory As CostCategory

        ' do the exists test this way to preserve connectedness across calls
        ' since if we call IBaseEntity.Exists then it pulls a copy of the 
        ' required row into "row" and the "Me.Add(CostCategory)" call adds
        ' a  copy (not the original) into the dataset which results in 
        ' disconnected data
        If Me.Exists(row) Then
            CostCategory = CType(MyBase.BaseGetEntityFromDataRow(row), Masters.CostCategory)
        Else
            CostCategory = New CostCategory(Me, row)
            Me.Add(CostCategory)

        End If

        Return CostCategory


    End Function

#End Region

#Region " GetXML "

    ''' <summary>
    ''' Read permission is checked before any data is turned into XML.
    ''' </summary>
    Public Function GetXML() As String
        ' Check access permission
        HasReadPermission()

        Return (MyBase.BaseGetXML())
    End Function

#End Region


End Class

#End Region
