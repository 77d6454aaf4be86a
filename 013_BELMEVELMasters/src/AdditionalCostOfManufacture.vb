' Manages the additional manufacturing cost rows of a StockItem: a child view loads the rows and
' wraps each one in an entity object. The view reads all columns of
' StockItemAdditionalCostOfManufacture and names StockItemID as the column that links a row to its
' owning stock item. The base view turns each loaded DataRow into an AdditionalCostOfManufacture
' through GetEntityFromDataRow and passes itself in. The entity keeps that view, so its typed View
' property and GetView both lead back to the view that created it.
Imports System
Imports System.Data
Imports Common
Imports UtilityLibrary
''' <summary>
''' This is used to store the view of child AdditionalCostOfManufacture
''' </summary>
''' 
<Serializable()> Public Class AdditionalCostOfManufactureView
    Inherits BaseChildView
    Implements IAdditionalCostOfManufactureView

#Region "Member Variables"
#End Region

#Region "Constructors"

    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal owner As StockItem)
        MyBase.New(owner)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The name returned here has to be a real column of the rows that GetViewQuery loads, because
    ''' it is the link from each cost row back to its StockItem owner.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "StockItemID"
        End Get
    End Property
#End Region

#Region "Base Class Implementation"

    ''' <summary>
    ''' Factory the base view calls once per loaded row. Passing Me makes this view the entity's
    ''' view, which the entity later hands back through View and GetView.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New AdditionalCostOfManufacture(Me, row)
    End Function

    'Overridden DELETE function
    Public Overrides Sub Delete()

    End Sub

    ''' <summary>
    ''' The query selects every column and has no WHERE clause of its own, so the text alone does
    ''' not narrow the rows to a single stock item.
    ''' </summary>
    Protected Overrides Function GetViewQuery() As String
        Return "Select * from StockItemAdditionalCostOfManufacture"
    End Function

#End Region

End Class

#Region "Additional cost of manufacture Entry/Detail"
''' <summary>
''' This is used to store the Additional cost of manufacture.
''' </summary>
<Serializable()> Public Class AdditionalCostOfManufacture
    Inherits BaseChildEntity
    Implements IAdditionalCostOfManufacture

#Region "Constructors"

#Region "Public Constructors"
    ''' <summary>
    ''' Used by the view's GetEntityFromDataRow to wrap a row that has already been loaded. The
    ''' one-argument constructor below receives only the view, with no DataRow.
    ''' </summary>
    Public Sub New(ByVal _view As AdditionalCostOfManufactureView, ByVal row As System.Data.DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As AdditionalCostOfManufactureView)
        MyBase.New(_view)
    End Sub

#End Region

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Shadows the base View so that callers get the typed IAdditionalCostOfManufactureView
    ''' interface without a cast. It returns the same mView that GetView gives to the base class.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IAdditionalCostOfManufactureView Implements IAdditionalCostOfManufacture.View
        Get
            Return Me.mView
        End Get
    End Property

    Public Property [Rate]() As Decimal Implements IAdditionalCostOfManufacture.Rate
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

#End Region

#Region "Public Functions"
    Public Overrides Sub Save(ByVal parentId As Integer)

    End Sub

#End Region

#Region "BaseEntity Implementations"

    Public Overrides Function IsValid() As Boolean

    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Me.mView
    End Function

    Private Function InternalIsValid(ByVal ParentStockItem As IBaseEntity) As Boolean

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function
#End Region

#Region "XML Helper Functions"

    Public Overrides Function GetXML() As String
        Dim sbXML As New System.Text.StringBuilder
        Return sbXML.ToString
    End Function

#End Region

End Class
#End Region
