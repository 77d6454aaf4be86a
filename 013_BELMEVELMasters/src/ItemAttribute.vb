#Region "Imports"
Imports BELMEVEL.MasterFactory
Imports International.Localisation
Imports System.ComponentModel
Imports BELMEVEL.Utility

#End Region


<Serializable()> _
Partial Public Class ItemAttribute
    Inherits BaseMasterEntity
    Implements IItemAttribute

#Region "Member variables"

    ''' <summary>
    ''' Shadows hides the base member of the same name, and code in BaseMasterEntity keeps using
    ''' its own copy. This field holds the typed ItemAttributeView, so each constructor must set
    ''' it to the same view it passes to MyBase.New.
    ''' </summary>
    Private Shadows _view As ItemAttributeView
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Builds the record from an existing row and loads it by the key in that row.
    ''' </summary>
    Sub New(ByVal _view As ItemAttributeView, ByVal row As DataRow)
        MyBase.New(_view, row)
        ' This is set after MyBase.New and before Load, so the typed view is in place by the
        ' time Load runs.
        Me._view = _view

        ' The DataRow indexer throws ArgumentException if the row has no ItemAttributeID
        ' column. The value reaches Load as Object, with no conversion here.
        Load(row("ItemAttributeID"))
    End Sub

    ''' <summary>
    ''' Builds a record on the given view without loading anything. The base constructor handles
    ''' any defaults.
    ''' </summary>
    Sub New(ByVal _view As ItemAttributeView)
        MyBase.New(_view)
        Me._view = _view

    End Sub

    ''' <summary>
    ''' The base receives Nothing as its view and the shadowed field is never set. On this path
    ''' both view references stay Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)

    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property View() As IItemAttributeView
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String
        Get
            Return Nothing
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property AdditionalUnits() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property BasicQty() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property BaseUnits() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property CategoryID() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property Conversion() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property CostingMethod() As eStockItemCostingMethod
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eStockItemCostingMethod)
        End Set
    End Property

    Public Property Denominator() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExpiryDates() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IgnoreNegativeStock() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IgnorePhysicalDifference() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IsDefaultLedgers() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ItemAttributeName() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property MaintainBatches() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ParentGroupID() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property RateOfExcise() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property TariffType() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property TrackDateOfMfg() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TreatPurchasesAsConsumed() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TreatRejectsAsScrap() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TreatSalesAsManufactured() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property UseExpiredBatches() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ValuationMethod() As eStockItemValuationMethod
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eStockItemValuationMethod)
        End Set
    End Property

    Public Property VAT() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property IsMRPInclOfTax() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property RateOfMRP() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property StockGroup() As IStockGroup
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IStockGroup)
        End Set
    End Property

    Public Property StockCategory() As IStockCategory
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IStockCategory)
        End Set
    End Property

    Public Property BaseUnitOfMeasure() As IUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property AdditionalUnitOfMeasure() As IUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property Warranty() As IWarranty
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IWarranty)
        End Set
    End Property

    Public Property HasWarrantyPeriod() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property AllowCommission() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property RefreshID() As eRefreshID
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eRefreshID)
        End Set
    End Property

    Public Property TrackSerialNumbers() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property HSNCode() As String
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property BarCodeType() As eBarcodeSymbology
        Get
            Return Nothing
        End Get
        Set(ByVal value As eBarcodeSymbology)
        End Set
    End Property

    Public Property IsNotDiscountable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property NettWeight() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property GrossWeight() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property Supplier() As ILedger
        Get
            Return Nothing
        End Get
        Set(ByVal Value As ILedger)
        End Set
    End Property

    Public Property Unit2() As IUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property Unit3() As IUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property IsTraderExcise() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property UseForExciseManufacturing() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property Bin() As String
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Brand() As IBrand
        Get
            Return Nothing
        End Get
        Set(ByVal value As IBrand)
        End Set
    End Property

    Public Property Manufacturer() As IManufacturer
        Get
            Return Nothing
        End Get
        Set(ByVal value As IManufacturer)
        End Set
    End Property

    Public Property Model() As String
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property CommissionFixedAmount() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property CommissionMaximumAmount() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property CommissionPercentageOfSale() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property HasSubstituteItem() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsInActive() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsRateInclusiveOfVAT() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsSetComponents() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsStandardRates() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsItemKit() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property PrintItemKitDetailsSeparately() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property CalculatePriceBasedOnItemKitDetails() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property ShowImage() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public ReadOnly Property ItemImage() As System.Drawing.Bitmap
        Get
            Return Nothing
        End Get
    End Property

    Public Property SupplierItemName() As String
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property IncludeNameInStockItemName() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property UnitForPrinting() As eUnitForPrinting
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eUnitForPrinting)
        End Set
    End Property

    Public Property TypeOfItem() As ITypeOfItem
        Get
            Return Nothing
        End Get
        Set(ByVal Value As ITypeOfItem)
        End Set
    End Property

    Public Property ExciseMfgAbetment() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property ExciseMfgAvgContentPerPkg() As Decimal
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property ExciseMfgChapterSubHeading() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseMfgIdentificationMark() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseMfgItemName() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property IsCostCentresOn() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

#End Region

#Region " Initilisations "

    Protected Overrides Sub SetDefault()
        MyBase.SetDefault() ' generally at top of the procedure
        ' These assignments come after the base defaults, so they override anything the base
        ' sets on the same members.
        Me.RefreshID = eRefreshID.ItemAttributeView
        ' CBool accepts "True" or "False" text, or numeric text where nonzero means True. Any
        ' other text, or DBNull from an empty value column, throws InvalidCastException. The
        ' setting is read again each time defaults are applied.
        Me.MaintainBatches = CBool(CoreDB.GetValue("select value from setupvalues where changewhat = 'Trackbatches'"))
    End Sub

#End Region

#Region " Validation and Saving "

    Private Function InternalIsValid() As Boolean
        Return False
    End Function

    Private Function InternalSave() As Boolean
        Return False
    End Function

    Private Sub ValidateUnitForPrinting()
    End Sub

    Public Function Contains(ByVal UnitID As UnitOfMeasure) As Boolean
        Return False
    End Function

    Public Overrides Function IsValid() As Boolean
        Return False
    End Function

    Public Overrides Sub Delete()
    End Sub

    Public Overrides Sub Save()
    End Sub

    Public Sub SaveAs(ByVal newName As String)
    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return Nothing
    End Function

    Public Overrides Function GetXML() As String
        Return Nothing
    End Function

    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean
        Return False
    End Function

    Private Sub HasPermissionToSave()
    End Sub

    Private Sub HasPermissionToDelete()
    End Sub

#End Region

#Region " Details "

    Public Function CreateAttributesDetailsRow() As IItemAttributeDetail
        Return Nothing
    End Function

    Public ReadOnly Property AttributeDetails() As IItemAttributeDetailView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateAttributesChildDetailsRow() As IItemAttributeChildDetails
        Return Nothing
    End Function

    Public ReadOnly Property AttributeChildDetails() As IItemAttributeChildDetailsView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateDefaultLedgerListRow() As IItemAttributeDefaultLedger
        Return Nothing
    End Function

    Public ReadOnly Property DefaultLedgerList() As IItemAttributeDefaultLedgerView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateTraderExciseDetailsRow() As IItemAttributeTraderExciseDetail
        Return Nothing
    End Function

    Public ReadOnly Property TraderExciseDetails() As IItemAttributeTraderExciseDetailView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateExciseManufacturingDetail() As IItemAttributeExciseManufacturingDetail
        Return Nothing
    End Function

    Public ReadOnly Property ExciseManufacturingDetails() As IItemAttributeExciseManufacturingDetailView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateComponentListRow() As IItemAttributeComponentList
        Return Nothing
    End Function

    Public ReadOnly Property ComponentList() As IItemAttributeComponentListView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateAdditionalCostOfManufacture() As IItemAttributeAdditionalCostOfManufacture
        Return Nothing
    End Function

    Public ReadOnly Property AdditionalCostOfManufacture() As IItemAttributeAdditionalCostOfManufactureView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateSubstitute() As IItemAttributeSubstitute
        Return Nothing
    End Function

    Public ReadOnly Property Substitute() As IItemAttributeSubstituteView
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateValueListRow() As IItemAttributeValueList
        Return Nothing
    End Function

    Public ReadOnly Property ValueList() As IItemAttributeValueListView
        Get
            Return Nothing
        End Get
    End Property

    Private Sub ValidateAttributeDetails()
    End Sub

#End Region

#Region " Stock Items "

    Public Function DeleteItems(ByVal MasterItemGUID As String, ByVal SkipUsedItems As Boolean) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' These overloads differ only in key type, and VB picks one by the argument's static type.
    ''' A numeric key held in a String goes to the MasterItemGUID overload, not this one.
    ''' </summary>
    Private Function InternalDelete(ByVal Primarykey As Integer) As Boolean
        Return False
    End Function

    Private Function InternalDelete(ByVal MasterItemGUID As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' This follows the same rule as InternalDelete: an Integer argument lands here and a
    ''' String lands on the MasterItemGUID overload.
    ''' </summary>
    Private Function InternalUpdate(ByVal Primarykey As Integer) As Boolean
        Return False
    End Function

    Private Function InternalUpdate(ByVal MasterItemGUID As String) As Boolean
        Return False
    End Function

    Public Function GetPossibleStockItemNames() As String()
        Return Nothing
    End Function

    Public Function GetPossibleStockItemNamesObject() As Object()
        Return Nothing
    End Function

    Private Function GenerateStockItems(ByVal ItemList As String()) As Boolean
        Return False
    End Function

#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

End Class
