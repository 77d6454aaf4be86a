Option Explicit On

Imports System
Imports System.Data
Imports System.Collections.Generic
Imports Microsoft.VisualBasic

''' <summary>
''' One excise-duty row for a stock item's attribute when the item is manufactured. It is marked
''' Serializable, so any field added here must itself be serializable or marked NonSerialized,
''' or binary serialization of the entity throws.
''' </summary>
<Serializable()> _
Public Class ItemAttributeExciseManufacturingDetail
    Inherits BaseChildEntity
    Implements IItemAttributeExciseManufacturingDetail

#Region "Constructor"

    Public Sub New(ByVal _view As ItemAttributeExciseManufacturingDetailView, ByVal row As DataRow)

        ' call the base construtor with the base view object
        MyBase.New(_view)

    End Sub

    Public Sub New(ByVal _view As ItemAttributeExciseManufacturingDetailView)

        ' call the base construtor with the base view object
        MyBase.New(_view)

    End Sub

#End Region

#Region "IItemAttributeExciseManufacturingDetail Members"

    Public Overloads ReadOnly Property View() As IItemAttributeExciseManufacturingDetailView Implements IItemAttributeExciseManufacturingDetail.View

        Get
        End Get

    End Property

    Public Property TypeOfDuty() As IExciseTypeOfDuty Implements IItemAttributeExciseManufacturingDetail.TypeOfDuty
        Get

        End Get
        Set(ByVal Value As IExciseTypeOfDuty)

        End Set
    End Property
    Public Property RateOfDuty() As Decimal Implements IItemAttributeExciseManufacturingDetail.RateOfDuty
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    Public Property MethodOfCalculation() As eMethodOfExciseCalculation Implements IItemAttributeExciseManufacturingDetail.MethodOfCalculation
        Get

        End Get
        Set(ByVal Value As eMethodOfExciseCalculation)

        End Set
    End Property

    'The Contains method would take an EntityID as a parameter and return true or false
    Public Function Contains(ByVal ID As Integer) As Boolean Implements IItemAttributeExciseManufacturingDetail.Contains

    End Function

    Public Overrides Sub Save(ByVal ID As Integer)

        'First validate the member list by calling the BaseChildEntity.IsValid method
        If Not Me.IsValid Then

        End If


        'Call InternalSave Function passing the id as a parameter for updating the 
        'child tables with the owner id
        If InternalSave(ID) = False Then

        End If

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    ''' <remarks>Internal Save method to update the child details with the owner id</remarks>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function


    Protected Overrides Function GetView() As IBaseView
        ' The base class reaches the view through GetView, so it sees the same view object as
        ' the typed View property.
        Return Me.View
    End Function

    ''' <remarks>Returns the XML representation of the Entity</remarks>
    Public Overrides Function GetXML() As String


    End Function

#End Region

    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called. 
        If Not Me.m_IsDisposed Then

            ' If disposing equals true, dispose all managed and unmanaged 
            ' resources. 
            If disposing Then

                ' Dispose managed resources.

            End If

            ' Base disposal runs inside the guard, so a repeated Dispose call on an already
            ' disposed entity does not reach the base again.
            MyBase.Dispose(disposing)

        End If

    End Sub

End Class

''' <summary>
''' Loads, builds and deletes the manufacturing excise rows of one item attribute.
''' </summary>
<Serializable()> _
Public Class ItemAttributeExciseManufacturingDetailView
    Inherits BaseChildView
    Implements IItemAttributeExciseManufacturingDetailView



#Region " Funnctions - Public "

    Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub


    Public Sub New(ByVal owner As ItemAttribute)

        ' owner.GetEntityId() is evaluated before the base constructor runs, so owner must not
        ' be Nothing or a NullReferenceException is raised before any view state exists. Child
        ' rows are matched to the owner through the ItemAttributeID column of the
        ' manufacturing excise table.
        MyBase.New(owner, "Excise_ItemAttributeExciseManufacturingDetail.ItemAttributeID", owner.GetEntityId())


    End Sub


    ''' <summary>
    ''' Builds a view with no owner, owner column or owner id, so nothing in this constructor
    ''' ties its rows to an item attribute.
    ''' </summary>
    Public Sub New()

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region " Properties - Public "

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get

        End Get
    End Property


#End Region

#Region " Functions - Protected "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As BELMEVEL.IBaseEntity
        ' A new entity is built for every row, with this view as its owning view.
        Return New ItemAttributeExciseManufacturingDetail(Me, row)
    End Function

    Public Overrides Sub Delete()

    End Sub

    Protected Overrides Function GetViewQuery() As String


    End Function


#End Region

End Class


''' <summary>
''' One ranked substitute for a stock item. Serializable, so added fields must be serializable
''' or marked NonSerialized.
''' </summary>
<Serializable()> _
Public Class ItemAttributeSubstitute
    Inherits BaseChildEntity
    Implements IItemAttributeSubstitute


#Region " Constructor "

    Public Sub New(ByVal _view As ItemAttributeSubstituteView, ByVal row As DataRow)

        MyBase.new(_view)

    End Sub

    Public Sub New(ByVal _view As ItemAttributeSubstituteView)

        ' call the base construtor with the base view object
        MyBase.New(_view)

    End Sub

#End Region

#Region "IItemAttributeSubstitute Members"

    Public Overloads ReadOnly Property View() As IItemAttributeSubstituteView Implements IItemAttributeSubstitute.View

        Get
        End Get

    End Property

    Public Property Rank() As Integer Implements IItemAttributeSubstitute.Rank
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Property SubstituteStockItem() As IStockItem Implements IItemAttributeSubstitute.SubstituteStockItem

        Get
        End Get
        Set(ByVal Value As IStockItem)

        End Set
    End Property


    ''' <summary>
    ''' Substitutes are identified by the stock item they point to, so membership is tested by
    ''' StockItemID.
    ''' </summary>
    Public Function Contains(ByVal StockItemID As Integer) As Boolean Implements IItemAttributeSubstitute.Contains

    End Function

    Public Overrides Sub Save(ByVal parentId As Integer)

        'First validate the member list by calling the BaseChildEntity.IsValid method
        If Not Me.IsValid Then

        End If


        'Call InternalSave Function passing the id as a parameter for updating the 
        'child tables with the owner id
        If InternalSave(parentId) = False Then

        End If

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function

    Private Function InternalContains(ByVal StockItemID As Integer) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    ''' <remarks>Returns the XML representation of the Entity</remarks>
    Public Overrides Function GetXML() As String

    End Function

#End Region


    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called. 
        If Not Me.m_IsDisposed Then

            ' If disposing equals true, dispose all managed and unmanaged 
            ' resources. 
            If disposing Then

                ' Dispose managed resources.

            End If

            MyBase.Dispose(disposing)

        End If

    End Sub

End Class

''' <summary>
''' Loads, builds and deletes the ranked substitute links of one item attribute.
''' </summary>
<Serializable()> _
Public Class ItemAttributeSubstituteView
    Inherits BaseChildView
    Implements IItemAttributeSubstituteView


#Region " Functions - Public "

    Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

    Public Sub New(ByVal owner As ItemAttribute)

        ' Substitute links are matched on the StockItemID column of the link table, so the
        ' owner attribute's entity id is compared against that column. owner must not be
        ' Nothing.
        MyBase.New(owner, "Craft_StockItem_ItemAttribute_ItemSubstituteLink.StockItemID", owner.GetEntityId())

    End Sub


    Public Sub New()

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

#End Region


#Region " Properties - Public "

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get

        End Get
    End Property

#End Region


#Region " Functions - Protected "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As BELMEVEL.IBaseEntity
        ' A new substitute entity is built for every row, with this view as its owning view.
        Return New ItemAttributeSubstitute(Me, row)
    End Function

    Protected Overrides Function GetViewQuery() As String


    End Function


    Public Overrides Sub Delete()

    End Sub

#End Region

End Class


''' <summary>
''' One excise-duty row for an item attribute when the item is traded. Serializable, so added
''' fields must be serializable or marked NonSerialized.
''' </summary>
<Serializable()> _
Public Class ItemAttributeTraderExciseDetail
    Inherits BaseChildEntity
    Implements IItemAttributeTraderExciseDetail

#Region "Constructor"

    Public Sub New(ByVal _view As ItemAttributeTraderExciseDetailView, ByVal row As DataRow)

        ' call the base construtor with the base view object
        MyBase.New(_view)

    End Sub

    Public Sub New(ByVal _view As ItemAttributeTraderExciseDetailView)

        ' call the base construtor with the base view object
        MyBase.New(_view)

    End Sub

#End Region

#Region "IItemAttributeTraderExciseDetail Members"

    Public Overloads ReadOnly Property View() As IItemAttributeTraderExciseDetailView Implements IItemAttributeTraderExciseDetail.View

        Get
        End Get

    End Property

    Public Property TypeOfDuty() As IExciseTypeOfDuty Implements IItemAttributeTraderExciseDetail.TypeOfDuty
        Get

        End Get
        Set(ByVal Value As IExciseTypeOfDuty)

        End Set
    End Property
    Public Property RateOfDuty() As Decimal Implements IItemAttributeTraderExciseDetail.RateOfDuty
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    Public Property MethodOfCalculation() As eMethodOfExciseCalculation Implements IItemAttributeTraderExciseDetail.MethodOfCalculation
        Get

        End Get
        Set(ByVal Value As eMethodOfExciseCalculation)

        End Set
    End Property

    'The Contains method would take an EntityID as a parameter and return true or false
    Public Function Contains(ByVal ID As Integer) As Boolean Implements IItemAttributeTraderExciseDetail.Contains

    End Function

    Public Overrides Sub Save(ByVal ID As Integer)

        'First validate the member list by calling the BaseChildEntity.IsValid method
        If Not Me.IsValid Then

        End If


        'Call InternalSave Function passing the id as a parameter for updating the 
        'child tables with the owner id
        If InternalSave(ID) = False Then

        End If

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    ''' <remarks>Internal Save method to update the child details with the owner id</remarks>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function


    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function

    ''' <remarks>Returns the XML representation of the Entity</remarks>
    Public Overrides Function GetXML() As String


    End Function

#End Region

    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called. 
        If Not Me.m_IsDisposed Then

            ' If disposing equals true, dispose all managed and unmanaged 
            ' resources. 
            If disposing Then

                ' Dispose managed resources.

            End If

            MyBase.Dispose(disposing)

        End If

    End Sub

End Class

''' <summary>
''' Loads, builds and deletes the trader excise rows of one item attribute.
''' </summary>
<Serializable()> _
Public Class ItemAttributeTraderExciseDetailView
    Inherits BaseChildView
    Implements IItemAttributeTraderExciseDetailView

#Region " Funnctions - Public "

    Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub


    Public Sub New(ByVal owner As ItemAttribute)

        ' owner must not be Nothing, since its id is read to build the base call. Trader rows
        ' are matched through the ItemAttributeID column of the trader excise table, kept
        ' apart from the manufacturing rows.
        MyBase.New(owner, "Excise_ItemAttributeTraderExciseDetail.ItemAttributeID", owner.GetEntityId())


    End Sub


    Public Sub New()

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region " Properties - Public "

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get

        End Get
    End Property


#End Region

#Region " Functions - Protected "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As BELMEVEL.IBaseEntity
        ' A new trader excise entity is built for every row, with this view as its owning
        ' view.
        Return New ItemAttributeTraderExciseDetail(Me, row)
    End Function

    Public Overrides Sub Delete()

    End Sub

    Protected Overrides Function GetViewQuery() As String


    End Function


#End Region

End Class

''' <summary>
''' One dated purchase or sales rate for a stock item, with its unit of measure. Serializable,
''' so added fields must be serializable or marked NonSerialized.
''' </summary>
<Serializable()> _
Public Class ItemAttributeValueList

    Inherits BaseChildEntity
    Implements IItemAttributeValueList

#Region " Constructor "

    Public Sub New(ByVal _view As ItemAttributeValueListView, ByVal row As DataRow)

        MyBase.New(_view)

    End Sub

    Public Sub New(ByVal _view As ItemAttributeValueListView)

        ' call the base construtor with the base view object
        MyBase.New(_view)

    End Sub

#End Region

#Region "IItemAttributeValueList Members"

    Public Overloads ReadOnly Property View() As IItemAttributeValueListView Implements IItemAttributeValueList.View

        Get
        End Get

    End Property

    Public Property Purchase() As Boolean Implements IItemAttributeValueList.Purchase
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property OnDate() As Date Implements IItemAttributeValueList.OnDate
        Get

        End Get
        Set(ByVal Value As Date)

        End Set
    End Property

    Public Property Rate() As Decimal Implements IItemAttributeValueList.Rate
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property UnitType() As IUnitOfMeasure
        Get
        End Get
        Set(ByVal value As IUnitOfMeasure)
        End Set
    End Property

    Public Overrides Sub Save(ByVal Id As Integer)

        'First validate the member list by calling the BaseChildEntity.IsValid method
        If Not Me.IsValid Then

        End If


        'Call InternalSave Function passing the id as a parameter for updating the 
        'child tables with the owner id
        If InternalSave(Id) = False Then

        End If

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    ''' <summary>
    ''' Dated rates are keyed by the date they apply from, so membership is tested by that date
    ''' and not by an entity id.
    ''' </summary>
    Public Function Contains(ByVal applicableFrom As Date) As Boolean Implements IItemAttributeValueList.Contains

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Private Function InternalIsValid(ByVal ParentStockItem As IBaseEntity) As Boolean

    End Function

    'Convert the Purchase or Sales unit to a Base Unit
    Private Function ConvertUnitsToBaseUnits(ByVal stdUnit As String, ByVal BaseUnits As String, ByVal AddlUnits As String, ByVal Conversion As Decimal, ByVal Denominator As Decimal) As Decimal

    End Function

    Private Function ConvertUnitsToBaseUnits(ByVal unitID As Integer) As Decimal


    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function

    ''' <remarks>Returns the XML representation of the Entity</remarks>
    Public Overrides Function GetXML() As String

    End Function

#End Region

    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called. 
        If Not Me.m_IsDisposed Then

            ' If disposing equals true, dispose all managed and unmanaged 
            ' resources. 
            If disposing Then

                ' Dispose managed resources.

            End If

            MyBase.Dispose(disposing)

        End If

    End Sub


End Class

''' <summary>
''' Builds and deletes the dated purchase and sales rate rows of one item attribute.
''' </summary>
<Serializable()> _
   Public Class ItemAttributeValueListView

    Inherits BaseChildView
    Implements IItemAttributeValueListView

#Region " Funnctions - Public "

    Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

    Public Sub New(ByVal owner As ItemAttribute)

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub


    Public Sub New()

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region " Properties - Public "

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get

        End Get
    End Property

#End Region

#Region " Functions - Protected "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As BELMEVEL.IBaseEntity
        ' A new rate entity is built for every row, with this view as its owning view.
        Return New ItemAttributeValueList(Me, row)
    End Function


    Public Overrides Sub Delete()

    End Sub


#End Region

End Class

''' <summary>
''' Master view of item attributes. Its rows are turned into ItemAttribute entities.
''' </summary>
<Serializable()> _
  Public Class ItemAttributeView
    Inherits BaseMasterView
    Implements IItemAttributeView

#Region " Constructors "

    Public Sub New(ByVal bLoadAllData As Boolean)

        MyBase.New("ItemAttribute", "ItemAttributeID", bLoadAllData)

    End Sub

    Public Sub New()

        ' Building the view with no argument is the same as asking for no full load.
        Me.New(False)

    End Sub

    Public Sub New(ByVal sFilter As String)

        ' The caller's filter string is passed through unchanged to the master view.
        MyBase.New("ItemAttribute", "ItemAttributeID", sFilter)

    End Sub

#End Region

#Region " IItemAttributeView Members "

    Public Function CreateStockItemAttribute() As IItemAttribute Implements IItemAttributeView.CreateStockItemAttribute
        Return CType(MyBase.BaseCreate(), IItemAttribute)
    End Function


#End Region

#Region " Functions - Public "

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As BELMEVEL.IBaseEntity

        ' override the base implementation of Getbypk and
        ' get the item type with the entity id specified
        Return MyBase.GetByPrimaryKey(id)

    End Function

    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As BELMEVEL.IBaseEntity

        ' override the base implementation of GetByRemoteID
        Return MyBase.GetByRemoteID(remoteID)
    End Function

#End Region

#Region " Functions - Protected "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As BELMEVEL.IBaseEntity

        ' Create an item attribute using the DataRow
        ' object passed here
        Return New ItemAttribute(Me, row)

    End Function
#End Region

#Region "Functions - Public "

    Public Function GetXML() As String

        'Call the base method which does everything to serialise the table
        Return MyBase.GetXML()

    End Function

#End Region

End Class


''' <summary>
''' One extra manufacturing cost line for a stock item, posted against a ledger. Serializable,
''' so added fields must be serializable or marked NonSerialized.
''' </summary>
<Serializable()> _
   Public Class AdditionalCostOfManufacture
    Inherits BaseChildEntity
    Implements IAdditionalCostOfManufacture

#Region " Constructor "

    Public Sub New(ByVal _view As AdditionalCostOfManufactureView, ByVal row As DataRow)
        MyBase.New(_view)
    End Sub

    Public Sub New(ByVal _view As AdditionalCostOfManufactureView)
        MyBase.New(_view)
    End Sub

#End Region

#Region "IAdditionalCostOfManufacture Members"

    Public Overloads ReadOnly Property View() As IAdditionalCostOfManufactureView Implements IAdditionalCostOfManufacture.View

        Get
        End Get

    End Property

    Public Property Rate() As Decimal Implements IAdditionalCostOfManufacture.Rate
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property Amount() As Decimal Implements IAdditionalCostOfManufacture.Amount
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property AmountPerUnit() As Decimal Implements IAdditionalCostOfManufacture.AmountPerUnit
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property Ledger() As ILedger Implements IAdditionalCostOfManufacture.Ledger
        Get

        End Get
        Set(ByVal Value As ILedger)

        End Set
    End Property

    Public Overrides Sub Save(ByVal parentId As Integer)

        'First validate the member list by calling the BaseChildEntity.IsValid method
        If Not Me.IsValid Then

        End If


        'Call InternalSave Function passing the id as a parameter for updating the 
        'child tables with the owner id
        If InternalSave(parentId) = False Then

        End If

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function

    Private Function InternalIsValid(ByVal ParentStockItem As IBaseEntity) As Boolean

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    ''' <remarks>Returns the XML representation of the Entity</remarks>
    Public Overrides Function GetXML() As String

    End Function

#End Region

#Region " IDisposable "

    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called. 
        If Not Me.m_IsDisposed Then

            ' If disposing equals true, dispose all managed and unmanaged 
            ' resources. 
            If disposing Then

                ' Dispose managed resources.

            End If

            MyBase.Dispose(disposing)

        End If

    End Sub

#End Region

End Class

''' <summary>
''' Loads, builds and deletes the extra manufacturing cost rows of one stock item.
''' </summary>
<Serializable()> _
Public Class AdditionalCostOfManufactureView
    Inherits BaseChildView
    Implements IAdditionalCostOfManufactureView

#Region " Constructors "

    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)

        ' Here the base receives the bare table name rather than a qualified column. The
        ' qualified owner column comes separately from OwnerEntityFieldName. owner must not be
        ' Nothing, because its id is read before the base constructor runs.
        MyBase.New(owner, "Craft_StockItem_AdditionalCostOfManufacture", owner.GetEntityId())

    End Sub

    Public Sub New(ByVal owner As StockItem)
        ' Same base call as the overload above, so both ways of building the view load the
        ' same rows for a given stock item.
        MyBase.New(owner, "Craft_StockItem_AdditionalCostOfManufacture", owner.GetEntityId())
    End Sub

    ''' <summary>
    ''' Builds a view with no owner, owner column or owner id, so nothing in this constructor
    ''' ties its rows to a stock item.
    ''' </summary>
    Public Sub New()

        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' Keep this column in step with the table named in the constructors; both refer to
            ' Craft_StockItem_AdditionalCostOfManufacture.
            Return "Craft_StockItem_AdditionalCostOfManufacture.StockItemID"
        End Get
    End Property

#End Region

#Region "Functions - Protected "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As BELMEVEL.IBaseEntity
        ' A new cost entity is built for every row, with this view as its owning view.
        Return New AdditionalCostOfManufacture(Me, row)
    End Function

    Public Overrides Sub Delete()

    End Sub

    Protected Overrides Function GetViewQuery() As String


    End Function

#End Region

End Class
