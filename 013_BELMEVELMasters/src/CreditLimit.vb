' Defines two entity and view pairs for credit limits: CreditLimit with its view, and
' CreditLimitDetail with a child view owned by a CreditLimit. CreditLimit holds an account group,
' and each detail row holds a ledger ID, a credit limit amount and a bill credit period. Entities
' read and write fields through the base class and run a permission hook before Save and Delete.
' Views fix the table and key column, create entities, look them up by key and wrap data rows as
' entities. The detail view also names the column that ties each detail to its owner.
Imports System
Imports System.Data
Imports BELMEVEL.DAL
Imports UtilityLibrary.Utility

#Region " CreditLimit Class "

' ClassType : BaseMasterEntity 

<Serializable()> Public Class CreditLimit
    Inherits BaseMasterEntity
    Implements ICreditLimit

#Region "GetView  - override for local views"
    ''' <summary>
    ''' Narrows the base View to ICreditLimitView implicitly at run time; a view of another type
    ''' raises InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ICreditLimitView Implements ICreditLimit.View
        Get
            Return MyBase.View
        End Get
    End Property
#End Region

#Region "Constructors   -   generated   -   handled"

    Sub New(ByVal _view As CreditLimitView, ByVal row As DataRow)
        MyBase.New(_view, row)

#Region "constructor code - user added"

#End Region

    End Sub

    Sub New(ByVal _view As CreditLimitView)
        MyBase.New(_view)

#Region "constructor code - user added"

#End Region

    End Sub

    ''' <summary>
    ''' The parameterless constructor gives the entity its own new CreditLimitView.
    ''' </summary>
    Sub New()
        MyBase.New(New CreditLimitView())

#Region "constructor code - user added"

#End Region

    End Sub

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Stored as the account group entity in the AccountGroup field and cast back to IAccountGroup
    ''' when read.
    ''' </summary>
    Public Property AccountGroup() As IAccountGroup Implements ICreditLimit.AccountGroup
        Get
            Return CType(FieldValue("AccountGroup"), IAccountGroup)
        End Get
        Set(ByVal Value As IAccountGroup)
            SetFieldValue("AccountGroup", Value)
        End Set
    End Property

#End Region

#Region "Delete"

    ''' <summary>
    ''' The permission hook runs before the base delete, so anything it throws stops the delete
    ''' before MyBase.Delete is reached.
    ''' </summary>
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

    ''' <summary>
    ''' Returns True for any credit limit; no field is checked.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return True

    End Function

#End Region

#Region "Save"

    Public Overrides Sub Save()
        ' Check user rights 
        HasPermissionToSave()

#Region "before save code - user added"

#End Region

        InternalSave()

    End Sub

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

    Private Function InternalSave() As Boolean

        ' Always returns true since failure generates an exception
        Return True

    End Function

#End Region

End Class

#End Region

#Region " CreditLimitView Class "

' ClassType : BaseMasterView

<Serializable()> Public Class CreditLimitView
    Inherits BaseMasterView
    Implements ICreditLimitView

#Region "Constructors       -   generated, handled"

    ''' <summary>
    ''' The constructors bind the view to the CreditLimit table with key CreditLimitID, passing a
    ''' load flag, nothing extra, or a filter string to the base.
    ''' </summary>
    Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("CreditLimit", "CreditLimitID", bLoadAllData)

#Region "Custom Views Add - base logic"

#End Region

    End Sub

    Sub New()
        MyBase.New("CreditLimit", "CreditLimitID")

    End Sub

    Sub New(ByVal sFilter As String)
        MyBase.New("CreditLimit", "CreditLimitID", sFilter)


    End Sub

#End Region

#Region " CreateCreditLimit    -   GENERATED, handled (taken out of code)     "

    ''' <summary>
    ''' BaseCreate builds the entity, and the cast exposes it as ICreditLimit.
    ''' </summary>
    Public Function CreateCreditLimit() As ICreditLimit Implements ICreditLimitView.CreateCreditLimit
        Return CType(MyBase.BaseCreate(), ICreditLimit)
    End Function

#End Region

#Region " GetByPrimaryKey      -   generated, handled (taken out of code) "

    ''' <summary>
    ''' The cast to ICreditLimit makes a lookup that yields another entity type throw
    ''' InvalidCastException here.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return CType(MyBase.BaseGetByPrimaryKey(id), ICreditLimit)
    End Function

#End Region

#Region " GetEntityFromDataRow         -   generated - handled       "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Dim CreditLimit As CreditLimit

        ' do the exists test this way to preserve connectedness across calls
        ' since if we call IBaseEntity.Exists then it pulls a copy of the 
        ' required row into "row" and the "Me.Add(CreditLimit)" call adds
        ' a  copy (not the original) into the dataset which results in 
        ' disconnected data
        If Me.Exists(row) Then
            ' Reuses the entity the view already holds for this row rather than building a second
            ' one over it.
            CreditLimit = CType(MyBase.BaseGetEntityFromDataRow(row), Masters.CreditLimit)
        Else
            ' Wraps the given row itself in a new entity and adds that entity to this view.
            CreditLimit = New CreditLimit(Me, row)
            Me.Add(CreditLimit)

        End If

        Return CreditLimit

    End Function

#End Region

#Region " GetXML "

    ''' <summary>
    ''' Read permission is checked before the base class produces the XML.
    ''' </summary>
    Public Function GetXML() As System.String
        ' Check access permission
        HasReadPermission()

        Return (MyBase.BaseGetXML())
    End Function

#End Region

End Class

#End Region

' —————————————————————————————————————————————————————————————————————————— '
'                  C r e d i t   L i m i t   D e t a i l                   '
' —————————————————————————————————————————————————————————————————————————— '

#Region " CreditLimitDetail Class "

' ClassType : BaseChildEntity

<Serializable()> Public Class CreditLimitDetail
    Inherits BaseChildEntity
    Implements ICreditLimitDetail

#Region "GetView  - override for local views"

    ''' <summary>
    ''' Applies the same implicit narrowing as CreditLimit.View, this time to
    ''' ICreditLimitDetailView.
    ''' </summary>
    Public Shadows ReadOnly Property View() As ICreditLimitDetailView Implements ICreditLimitDetail.View
        Get
            Return MyBase.View
        End Get
    End Property
#End Region

#Region "Constructors   -   generated   -   handled"

    Sub New(ByVal _view As CreditLimitDetailView, ByVal row As DataRow)
        MyBase.New(_view, row)

#Region "constructor code - user added"

#End Region

    End Sub

    Sub New(ByVal _view As CreditLimitDetailView)
        MyBase.New(_view)

#Region "constructor code - user added"

#End Region

    End Sub

    ''' <summary>
    ''' Creates its own CreditLimitDetailView through that view's parameterless constructor, which
    ''' passes Nothing as owner.
    ''' </summary>
    Sub New()
        MyBase.New(New CreditLimitDetailView())

#Region "constructor code - user added"

#End Region

    End Sub

#End Region

#Region "Public Properties"

    '''''''''''''''''''''''''''''''''''''''''''''''''
    ' BillCreditPeriod As Integer
    '''''''''''''''''''''''''''''''''''''''''''''''''

    Public Property BillCreditPeriod() As Integer Implements ICreditLimitDetail.BillCreditPeriod
        Get
            ' CType to Integer throws InvalidCastException if the field holds DBNull, so reading a
            ' detail before this field is set fails here; the same holds for the other two
            ' properties.
            Return CType(MyBase.FieldValue("BillCreditPeriod"), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.SetFieldValue("BillCreditPeriod", value)
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''
    ' CreditLimit As Decimal
    '''''''''''''''''''''''''''''''''''''''''''''''''

    Public Property CreditLimit() As Decimal Implements ICreditLimitDetail.CreditLimit
        Get
            ' The amount shares its name with the CreditLimit class, but here it is a Decimal
            ' field of this detail row.
            Return CType(MyBase.FieldValue("CreditLimit"), Decimal)
        End Get
        Set(ByVal value As Decimal)
            MyBase.SetFieldValue("CreditLimit", value)
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''
    ' LedgerID As Integer
    '''''''''''''''''''''''''''''''''''''''''''''''''

    ' no range check for Integer

    Public Property LedgerID() As Integer Implements ICreditLimitDetail.LedgerID
        Get
            ' LedgerID is a plain integer column, not an entity reference like
            ' CreditLimit.AccountGroup.
            Return CType(MyBase.FieldValue("LedgerID"), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.SetFieldValue("LedgerID", value)
        End Set
    End Property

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

    ''' <summary>
    ''' Every detail row passes validation.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return True

    End Function

#End Region

#Region "Save"

    Public Overrides Sub Save(ByVal owner As Integer)
        ' Check user rights 
        HasPermissionToSave()

#Region "before save code - user added"

#End Region

        InternalSave()

    End Sub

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

    Private Function InternalSave() As Boolean

        ' Always returns true since failure generates an exception
        Return True

    End Function

#End Region

End Class

#End Region

#Region " CreditLimitDetailView Class "

' ClassType : BaseChildView   
' SubType   : default


<Serializable()> Public Class CreditLimitDetailView
    Inherits BaseChildView
    Implements ICreditLimitDetailView

#Region "Constructors   -   override, generated, handled"

    ''' <summary>
    ''' Binds the child view to its owner, the CreditLimitDetail table and the CreditLimitDetailID
    ''' key; this overload also passes the load flag through.
    ''' </summary>
    Sub New(ByVal owner As CreditLimit, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "CreditLimitDetail", "CreditLimitDetailID", bLoadAllData)


#Region "Custom Views Add - base logic"

#End Region

    End Sub

    Sub New(ByVal owner As CreditLimit)
        MyBase.New(owner, "CreditLimitDetail", "CreditLimitDetailID")


#Region "Custom Views Add - base logic"

#End Region

    End Sub

    Sub New()
        ' Passes Nothing as owner, so this view is built without a CreditLimit.
        MyBase.New(Nothing, "CreditLimitDetail", "CreditLimitDetailID")


#Region "Custom Views Add - base logic"

#End Region

    End Sub

#End Region

#Region "Owner Entity"

    ''' <summary>
    ''' Names CreditLimitID as the detail table's field that refers to the owning entity.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "CreditLimitID"
        End Get
    End Property

#End Region

#Region " CreateCreditLimitDetail    -   GENERATED, handled (taken out of code)     "

    ' /*-------------------------------------------------------- CreateCreditLimitDetail (E2->E1)
    '    Name            : CreateCreditLimitDetail

    '    Method          : CreateCreditLimitDetail()

    '    Return type     : CreditLimitDetail entity object

    '    Description     : Adds a new entity object to the child collection, with the parent 
    '                      associated with it.

    Public Function CreateCreditLimitDetail() As ICreditLimitDetail Implements ICreditLimitDetailView.CreateCreditLimitDetail
        Return CType(BaseCreate(), ICreditLimitDetail)
    End Function

#End Region

#Region " GetByPrimaryKey    -   GENERATED, handled (taken out of code) "

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        ' The cast makes a base lookup that yields another entity type throw InvalidCastException
        ' here.
        Return CType(MyBase.BaseGetByPrimaryKey(id), ICreditLimitDetail)
    End Function

#End Region

#Region " GetEntityFromDataRow         -   generated - handled       "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As BELMEVEL.IBaseEntity
        Dim CreditLimitDetail As CreditLimitDetail

        ' do the exists test this way to preserve connectedness across calls
        ' since if we call IBaseEntity.Exists then it pulls a copy of the 
        ' required row into "row" and the "Me.Add(CreditLimitDetail)" call adds
        ' a  copy (not the original) into the dataset which results in 
        ' disconnected data
        If Me.Exists(row) Then
            ' Reuses the entity already held for this row.
            CreditLimitDetail = CType(MyBase.BaseGetEntityFromDataRow(row), Masters.CreditLimitDetail)
        Else
            ' The new detail wraps the row itself, not a copy, and is added to this child view.
            CreditLimitDetail = New CreditLimitDetail(Me, row)
            Me.Add(CreditLimitDetail)

        End If

        Return CreditLimitDetail

    End Function

#End Region

    Protected Overrides Function GetViewQuery() As System.String

    End Function

End Class

#End Region
