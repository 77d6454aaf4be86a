' Models a stock item's price lists as child records, each with a price level, applicable-from and
' applicable-to dates and times, a number of days and a scheme, all held in fields of the object.
' Each price list owns a detail view, whose records carry a starting value, an ending value, a
' rate, a discount and a unit id. CreatePriceListDetailsRow adds a detail bound to that detail
' view. On both record types, Save validates and then calls InternalSave, throwing the entity's
' Exception object if either returns False.
Imports TP.Common
Imports BELMEVEL.Data
<Serializable()> _
Public Class StockItemPriceList
    Inherits BaseChildEntity
    Implements IStockItemPriceList
#Region "Construtors"
    Public Sub New(ByVal _view As StockItemPriceListView, ByVal row As DataRow)
        MyBase.New(_view)
    End Sub
    Public Sub New(ByVal _view As StockItemPriceListView)
        MyBase.New(_view)
    End Sub
#End Region
#Region "Member Variables"
    ''' <summary>
    ''' All settings are plain fields holding type defaults until set: the DateTime fields start at
    ''' DateTime.MinValue, Days at 0, and Scheme and PriceLevel at Nothing.
    ''' </summary>
    Dim _PriceLevel As IPriceLevel
    Dim _ApplicableFrom As DateTime
    Dim _ApplicableFromTime As DateTime
    Dim _ApplicableTo As DateTime
    Dim _ApplicableToTime As DateTime
    Dim _Days As Int32
    Dim _Scheme As String
#End Region
#Region "IStockItemPriceList Properties and functions"
    Public ReadOnly Property View() As IStockItemPriceListView Implements IStockItemPriceList.View
        Get
            ' GetView returns IBaseView, so this conversion fails at run time if the view does not
            ' implement IStockItemPriceListView.
            Return Me.GetView
        End Get
    End Property
    Public Property PriceLevel() As IPriceLevel Implements IStockItemPriceList.PriceLevel
        Get
            ' Assigning to the property name sets the value the Get returns, the same as a Return
            ' statement.
            PriceLevel = Me._PriceLevel
        End Get
        Set(ByVal Value As IPriceLevel)
            Me._PriceLevel = Value
        End Set
    End Property
    Public Property ApplicableFrom() As Date Implements IStockItemPriceList.ApplicableFrom
        Get
            Return Me._ApplicableFrom
        End Get
        Set(ByVal Value As Date)
            Me._ApplicableFrom = Value
        End Set
    End Property
    Public Property ApplicableFromTime() As Date Implements IStockItemPriceList.ApplicableFromTime
        Get
            Return Me._ApplicableFromTime
        End Get
        Set(ByVal Value As Date)
            Me._ApplicableFromTime = Value
        End Set
    End Property
    Public Property ApplicableTo() As Date Implements IStockItemPriceList.ApplicableTo
        Get
            Return Me._ApplicableTo
        End Get
        Set(ByVal Value As Date)
            Me._ApplicableTo = Value
        End Set
    End Property
    Public Property ApplicableToTime() As Date Implements IStockItemPriceList.ApplicableToTime
        Get
            Return Me._ApplicableToTime
        End Get
        Set(ByVal Value As Date)
            Me._ApplicableToTime = Value
        End Set
    End Property
    Public Property Days() As Integer Implements IStockItemPriceList.Days
        Get
            Return Me._Days
        End Get
        Set(ByVal value As Integer)
            Me._Days = value
        End Set
    End Property
    Public Property Scheme() As String Implements IStockItemPriceList.Scheme
        Get
            Return Me._Scheme
        End Get
        Set(ByVal value As String)
            Me._Scheme = value
        End Set
    End Property
#End Region
#Region "IBaseChildEntity Properties and functions"
    '******************************************************************************************
    'Name : IsValid
    '********************************************************************************
    Public Overloads Overrides Function IsValid() As Boolean
        ' InternalIsValid has no rules, so this always returns True.
        If Me.InternalIsValid = True Then
            Return True
        End If
        Return False
    End Function
    '******************************************************************************************
    'Name : Save
    '********************************************************************************
    Public Overloads Overrides Sub Save(ByVal ID As Integer)
        ' Validation must pass before InternalSave runs; a False from either step throws this
        ' entity's Exception object.
        If Not Me.IsValid Then
            Throw Me.Exception
        Else
            If Not InternalSave(ID) Then
                Throw Me.Exception
            End If
        End If
    End Sub
#End Region
#Region "Views"
    '******************************************************************************
    'Name : GetXML
    'Value : view's xml
    '******************************************************************************
    Public Overrides Function GetXML() As String
        ' Returns the same fixed string, <XRoot><Path></Path></XRoot>, for every price list.
        Dim XML As String = ""
        XML = XML & "<XRoot>"
        XML = XML & "<Path>"  'Attribute ID
        XML = XML & "</Path>" : XML = XML & "</XRoot>"
        Return XML
    End Function
#End Region
#Region "Methods"
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
    '*************************************************************************
    'Name : InternalSave
    '********************************************************************************
    Private Function InternalSave(ByVal ParentID As Integer) As Boolean
        Return True
    End Function
    '*************************************************************************
    'Name : GetView
    '********************************************************************************
    Protected Overrides Function GetView() As IBaseView
        Return MyBase.GetView()
    End Function
#Region "List Of Childs"
    '******************************************************************************************
    'Name : CreatePriceListDetailsRow
    '********************************************************************************
    Public Function CreatePriceListDetailsRow() As IStockItemPriceListDetail Implements IStockItemPriceList.CreatePriceListDetailsRow
        ' The new detail is bound to this price list's detail view, added to the rows of this
        ' price list's own view table, and returned for the caller to fill in.
        Dim newEntity As IStockItemPriceListDetail
        ' Reading StockItemPriceListDetail creates the detail view if it does not exist yet, so
        ' the first detail made here also creates that view.
        newEntity = New StockItemPriceListDetail(Me.StockItemPriceListDetail)
        Me.View.DataTable.Rows.Add(newEntity)
        Return newEntity
    End Function
    ''' <summary>
    ''' Has no NonSerialized attribute, so the detail view is serialized together with the price
    ''' list.
    ''' </summary>
    Private mDetailView As StockItemPriceListDetailView
    Public ReadOnly Property StockItemPriceListDetail() As IStockItemPriceListDetailView Implements IStockItemPriceList.StockItemPriceListDetail
        Get
            ' The price list's detail view is built on first use.
            If mDetailView Is Nothing Then mDetailView = New StockItemPriceListDetailView(Me)
            ' Later reads return this same view, so every detail created through
            ' CreatePriceListDetailsRow shares it.
            Return mDetailView
        End Get
    End Property
#End Region
#End Region
#Region "Dispose"
    '******************************************************************************
    'Name : DISPOSE
    'Desc : House keeping routine - cleans and clears memory
    '******************************************************************************
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Call the base class Dispose().
        MyBase.Dispose(disposing)
    End Sub
#End Region
End Class

<Serializable()> _
Public Class StockItemPriceListDetail
    Inherits BaseChildEntity
    Implements IStockItemPriceListDetail
#Region "Construtors"
    Public Sub New(ByVal _view As StockItemPriceListDetailView, ByVal row As DataRow)
        MyBase.New(_view)
    End Sub
    Public Sub New(ByVal _view As StockItemPriceListDetailView)
        MyBase.New(_view)
    End Sub
    Public Sub New()
        MyBase.New(Nothing)
    End Sub
#End Region
#Region "Member Variables"
    ''' <summary>
    ''' These are plain fields starting at zero; StartingFrom and EndingAt are not checked against
    ''' each other, because InternalIsValid has no rules.
    ''' </summary>
    Dim _StartingFrom As Decimal
    Dim _EndingAt As Decimal
    Dim _Rate As Decimal
    Dim _Discount As Decimal
    Dim _UnitID As Integer
#End Region
#Region "IStockItemPriceListDetail Properties And Functions"
    Public ReadOnly Property View() As IStockItemPriceListDetailView Implements IStockItemPriceListDetail.View
        Get
            ' GetView returns IBaseView, so this conversion fails at run time if the view does not
            ' implement IStockItemPriceListDetailView.
            Return Me.GetView
        End Get
    End Property
    Public Property StartingFrom() As Decimal Implements IStockItemPriceListDetail.StartingFrom
        Get
            Return Me._StartingFrom
        End Get
        Set(ByVal Value As Decimal)
            Me._StartingFrom = Value
        End Set
    End Property
    Public Property EndingAt() As Decimal Implements IStockItemPriceListDetail.EndingAt
        Get
            Return Me._EndingAt
        End Get
        Set(ByVal Value As Decimal)
            Me._EndingAt = Value
        End Set
    End Property
    Public Property Rate() As Decimal Implements IStockItemPriceListDetail.Rate
        Get
            Return Me._Rate
        End Get
        Set(ByVal Value As Decimal)
            Me._Rate = Value
        End Set
    End Property
    Public Property Discount() As Decimal Implements IStockItemPriceListDetail.Discount
        Get
            Return Me._Discount
        End Get
        Set(ByVal Value As Decimal)
            Me._Discount = Value
        End Set
    End Property
    Public Property UnitID() As Integer Implements IStockItemPriceListDetail.UnitID
        Get
            Return Me._UnitID
        End Get
        Set(ByVal Value As Integer)
            Me._UnitID = Value
        End Set
    End Property
#End Region
#Region "IBaseChildEntity Properties and Methods"
    '******************************************************************************************
    'Name : IsValid
    'Desc : Check all business rules and returns True in case of no Error
    '********************************************************************************
    Public Overloads Overrides Function IsValid() As Boolean
        ' InternalIsValid has no rules, so this always returns True.
        If Me.InternalIsValid = True Then
            Return True
        End If
        Return False
    End Function
    '******************************************************************************************
    'Name : Save
    '********************************************************************************
    Public Overloads Overrides Sub Save(ByVal parentId As Integer)
        ' Validation runs first, then InternalSave; a False from either throws this entity's
        ' Exception object.
        If Not Me.IsValid Then
            Throw Me.Exception
        Else
            If Not InternalSave(parentId) Then
                Throw Me.Exception
            End If
        End If
    End Sub
#End Region
#Region "Views"
    '******************************************************************************
    'Name : GetXML
    'Value : view's xml
    '******************************************************************************
    Public Overrides Function GetXML() As String
        ' Returns the same fixed string, <XRoot><Path></Path></XRoot>, for every detail.
        Dim XML As String = ""
        XML = XML & "<XRoot>"
        XML = XML & "<Path>"  'Attribute ID
        XML = XML & "</Path>" : XML = XML & "</XRoot>"
        Return XML
    End Function
#End Region
#Region "Methods"
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
    '*************************************************************************
    'Name : InternalSave
    '********************************************************************************
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Return True
    End Function
    '*************************************************************************
    'Name : GetView
    '********************************************************************************
    Protected Overrides Function GetView() As IBaseView
        Return MyBase.GetView()
    End Function
#End Region
End Class

<Serializable()> _
Public Class StockItemPriceListDetailView
    Inherits BaseChildView
    Implements IStockItemPriceListDetailView
#Region "Constructors"
    Public Sub New(ByVal owner As StockItemPriceList, ByVal bLoadAllData As Boolean)
        ' The detail view belongs to one price list as its owner; no table or key name is passed
        ' to the base.
        MyBase.New(owner, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As StockItemPriceList)
        MyBase.New(owner, Nothing, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
#End Region
#Region "IStockItemPriceListDetailView Members"
    '******************************************************************************
    'Name : GetByPrimaryKey
    'Desc : Returns the entity for the given primary key
    '********************************************************************************
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        ' Defers entirely to the base class lookup by id.
        Return MyBase.GetByPrimaryKey(id)
    End Function
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Try
            ' Each row becomes a detail record; any failure is rethrown as the view's Exception
            ' object.
            Return New StockItemPriceListDetail(Me, row)
        Catch
            Throw Me.Exception
        End Try
    End Function
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' No owner field name is given for details.
            Return Nothing
        End Get
    End Property
#End Region
End Class

<Serializable()> _
Public Class StockItemPriceListView
    Inherits BaseChildView
    Implements IStockItemPriceListView
#Region "Constructors"
    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        ' The price list view is owned by a stock item; no table or key name is passed to the
        ' base.
        MyBase.New(owner, Nothing, Nothing)
    End Sub
    Public Sub New(ByVal owner As StockItem)
        MyBase.New(owner, Nothing, Nothing)
    End Sub
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
#End Region
#Region "Overriden Properties"
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return Nothing
        End Get
    End Property
#End Region
#Region "IStockItemPriceListView Members"
    '******************************************************************************
    'Name : GetEntityFromDataRow
    'Desc : Creates the entity for a data row
    '********************************************************************************
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Try
            ' Each row becomes a price list record; any failure is rethrown as the view's
            ' Exception object.
            Return New StockItemPriceList(Me, row)
        Catch
            Throw Me.Exception
        End Try
    End Function
    '******************************************************************************
    'Name : Delete
    'Desc : Deletes the record
    '********************************************************************************
    Public Overrides Sub Delete()
    End Sub
#End Region
End Class
