' Models a cost centre master record and its view. CostCentre exposes typed fields held in its
' data row, links to a cost category and a parent cost centre, and keeps a lazily created alias
' view whose rows are updated after the record itself is saved. Save and Delete run a permission
' hook before handing off to the base class. CostCentreView fixes the table and key column,
' creates entities, finds them by key, remote ID or name, and turns data rows into entities.
Imports System
Imports System.Data
Imports BELMEVEL.DAL
Imports UtilityLibrary.Utility

#Region " CostCentre Class "

' ClassType : BaseMasterEntity 

<Serializable()> Public Class CostCentre
    Inherits BaseMasterEntity
    Implements ICostCentre


#Region "GetView  - override for local views"
    ''' <summary>
    ''' Narrows the base View to the cost centre view interface; the conversion happens implicitly
    ''' at run time and fails with InvalidCastException if the view is of another type.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ICostCentreView Implements ICostCentre.View
        Get
            Return MyBase.View
        End Get
    End Property
#End Region

#Region "Constructors   -   generated   -   handled"

    Sub New(ByVal _view As CostCentreView, ByVal row As DataRow)
        MyBase.New(_view, row)

#Region "constructor code - user added"

#End Region

    End Sub

    Sub New(ByVal _view As CostCentreView)
        MyBase.New(_view)

#Region "constructor code - user added"

#End Region

    End Sub

    Sub New()
        MyBase.New(New CostCentreView())

#Region "constructor code - user added"

#End Region

    End Sub

#End Region

#Region "Public Properties"

#Region " Private Variables "

    Private Property CostCentreID As Integer
    Private Property AlterID As Integer

#End Region

    ''' <summary>
    ''' Stored as the category entity in the CostCategory field; the getter casts whatever the field
    ''' holds back to ICostCategory.
    ''' </summary>
    Public Property CostCategory() As ICostCategory Implements ICostCentre.CostCategory
        Get
            Return CType(FieldValue("CostCategory"), ICostCategory)
        End Get
        Set(ByVal Value As ICostCategory)
            SetFieldValue("CostCategory", Value)
        End Set
    End Property

    Public Property ParentCostCentre As ICostCentre Implements ICostCentre.ParentCostCentre
        Get
            Return CType(FieldValue("ParentCostCentre"), ICostCentre)
        End Get
        Set(ByVal Value As ICostCentre)
            SetFieldValue("ParentCostCentre", Value)
        End Set
    End Property

    Public ReadOnly Property RemoteID() As String Implements ICostCentre.RemoteID
        Get
        End Get
    End Property


    Public Property CostCentreName() As String Implements ICostCentre.CostCentreName
        Get
            Return CStr(FieldValue("CostCentreName"))
        End Get
        Set(ByVal Value As String)
            SetFieldValue("CostCentreName", Value)
        End Set
    End Property

    Public Property UseForJobCosting() As Boolean Implements ICostCentre.UseForJobCosting
        Get
            Return CStr(FieldValue("UseForJobCosting"))
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue("UseForJobCosting", value)
        End Set
    End Property

    Public Property IsInActive() As Boolean Implements ICostCentre.IsInActive
        Get
            Return CStr(FieldValue("IsInActive"))
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue("IsInActive", value)
        End Set
    End Property

    Public Property OpeningBalance() As Decimal Implements ICostCentre.OpeningBalance
        Get
            Return CDec(FieldValue("OpeningBalance"))
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue("OpeningBalance", value)
        End Set
    End Property

    Public Property RefreshID() As eRefreshID

    Public Property Childs() As String

#End Region

#Region "Protected Functions"

    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

#End Region

#Region "Public Functions"

#Region "Save "

    Public Overrides Sub Save()
        ' Check user rights 
        HasPermissionToSave()

#Region "before save code - user added"

#End Region

        InternalSave()

    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements ICostCentre.SaveAs
        ' Do the validation that would happen automatically in Save
        ' Check access permission
        HasPermissionToSave()

        ' The old key is captured before the name changes. MyBase.Save is then called directly, so
        ' unlike Save this skips InternalSave: AlterID is left alone and the alias rows are not
        ' updated.
        Me.OldPrimaryKey = CreateOldPrimaryKey()
        CostCentreName = newName

        ' Now save
        MyBase.Save()
    End Sub

#End Region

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

    ''' <summary>
    ''' Base defaults run first and IsInActive is set to False afterwards, so a new cost centre
    ''' starts active and this value wins over anything the base set.
    ''' </summary>
    Protected Overrides Sub SetDefault()
        MyBase.SetDefault()
        IsInActive = False
    End Sub

    Private Function InternalIsValid() As Boolean

        Return True
    End Function


    ''' <summary>
    ''' AlterID is a private property of this object, never read from or written to a row field in
    ''' this code. A new entity gets 1; a loaded entity starts at 0, so its first save makes it 1
    ''' and its second 2.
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
        [Alias].Update(CostCentreID)

        ' Always returns true since failure generates an exception
        Return True

    End Function

#End Region

#Region " GetXML "


    Public Overrides Function LoadXML(ByVal xml As System.String) As Boolean

    End Function


    Public Overrides Function GetXML() As String
        Dim XML As String

        ' Check user rights 
        HasPermissionToSave()

        ' GetXML
        XML = MyBase.GetXML()
        ' Reading Alias here creates the alias view if it does not exist yet; its XML is appended
        ' directly after the entity's own XML with nothing between them.
        XML &= CType([Alias], BaseView).GetXML()

        ' Return what we've done 
        Return XML

    End Function

#End Region


#Region " Alias Object Accessor "

    Public Function CreateAliasRow() As IAliasCostCentre Implements ICostCentre.CreateAliasRow
        ' Goes through the Alias property rather than m_alias, so the alias view is created on
        ' first use and the new row joins the same collection that InternalSave updates.
        Return New AliasCostCentre(CType([Alias], AliasCostCentreView))
    End Function

    Private m_alias As AliasCostCentreView

    Public Shadows ReadOnly Property [Alias]() As IAliasCostCentreView Implements ICostCentre.Alias
        Get
            ' Created once per entity on first access and bound to this cost centre; later reads
            ' reuse the same view.
            If m_alias Is Nothing Then m_alias = New AliasCostCentreView(Me)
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

#Region " CostCentreView Class "

' ClassType : BaseMasterView

<Serializable()> Public Class CostCentreView
    Inherits BaseMasterView
    Implements ICostCentreView


#Region "Constructors       -   generated, handled"

    ''' <summary>
    ''' Each constructor binds the view to the CostCentre table and CostCentreID key; this one also
    ''' passes the load flag, the next relies on the base default, and the last passes a filter
    ''' string.
    ''' </summary>
    Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("CostCentre", "CostCentreID", bLoadAllData)

#Region "Custom Views Add - base logic"

#End Region

    End Sub

    Sub New()
        MyBase.New("CostCentre", "CostCentreID")

    End Sub

    Sub New(ByVal sFilter As String)
        MyBase.New("CostCentre", "CostCentreID", sFilter)


    End Sub

#End Region

#Region " CreateCostCentre         -   GENERATED, handled (taken out of code)     "

    Public Function CreateCostCentre() As ICostCentre Implements ICostCentreView.CreateCostCentre
        Return CType(MyBase.BaseCreate(), ICostCentre)
    End Function

#End Region

    ''' <summary>
    ''' Looks the name up in the view's CostCentreName column.
    ''' </summary>
    Public Function GetCostCentreByName(ByVal name As String) As ICostCentre Implements ICostCentreView.GetCostCentreByName
        ' Single quotes in the name are doubled so the Select filter parses: O'Neil becomes
        ' 'O''Neil'. The match is on the whole name, and a Nothing name throws
        ' NullReferenceException at Replace.
        Dim rows() As DataRow = DataTable.Select("CostCentreName = '" & name.Replace("'", "''") & "'")
        ' With several matches the first row Select returns is used; with none, Nothing is handed
        ' to GetEntity.
        Return CType(GetEntity(If(rows.Length > 0, rows(0), Nothing)), ICostCentre)
    End Function


#Region " GetByPrimaryKey      -   generated, handled (taken out of code) "

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity Implements ICostCentreView.GetByPrimaryKey
        ' Casting to ICostCentre makes an entity of another type fail here with
        ' InvalidCastException instead of later at the caller.
        Return CType(MyBase.BaseGetByPrimaryKey(id), ICostCentre)
    End Function

#End Region

#Region " GetByRemoteID    -   generated - handled  "

    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements ICostCentreView.GetByRemoteID
        Return CType(MyBase.BaseGetByRemoteID(remoteID), ICostCentre)
    End Function

#End Region

#Region " GetEntityFromDataRow         -   generated - handled       "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Dim CostCentre As CostCentre

        ' do the exists test this way to preserve connectedness across calls
        ' since if we call IBaseEntity.Exists then it pulls a copy of the 
        ' required row into "row" and the "Me.Add(CostCentre)" call adds
        ' a  copy (not the original) into the dataset which results in 
        ' disconnected data
        If Me.Exists(row) Then
            ' An entity the view already holds for this row is reused instead of building a second
            ' object over the same row.
            CostCentre = CType(MyBase.BaseGetEntityFromDataRow(row), Masters.CostCentre)
        Else
            ' The new entity wraps the given row itself, not a copy, and Add registers it with
            ' this view.
            CostCentre = New CostCentre(Me, row)
            Me.Add(CostCentre)

        End If

        Return CostCentre

    End Function

#End Region

#Region " GetXML "

    Public Function GetXML() As String
        ' Check access permission
        HasReadPermission()

        Return (MyBase.BaseGetXML())
    End Function

#End Region


End Class

#End Region
