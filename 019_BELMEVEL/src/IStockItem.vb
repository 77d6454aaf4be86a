''' <summary>
''' Master record for a stock item. It covers names and codes, units and their conversion, batch and
''' expiry tracking, costing and valuation methods, tax, excise, commission, dimensions, supplier
''' and reorder rules. Each child list (aliases, part numbers, value list, default ledgers,
''' components, manufacturing costs, batch allocations, price list, substitutes, attachments, excise
''' details and attributes) is read through a read-only view property and added through a matching
''' Create factory method. Related masters such as group, category, units, manufacturer and brand
''' are typed references, while some of them are also held as integer IDs.
''' </summary>
Public Interface IStockItem
    Inherits IBaseMasterEntity

#Region "Properties"
    ReadOnly Property RemoteID() As String
    Property ExpiryDateFormat() As eDateFormat

    Property ItemName() As String
    Property PartNumber() As String
    Property Description() As String

    Property IsDefaultLedgers() As Boolean
    ''' <summary>
    ''' Integer keys kept beside the typed StockGroup and StockCategory references. Nothing in this
    ''' contract ties the two forms together.
    ''' </summary>
    Property ParentGroupID() As Integer
    Property CategoryID() As Integer
    Property Remarks() As String

    ''' <summary>
    ''' BaseUnits and AdditionalUnits are integers, separate from the IUnitOfMeasure references
    ''' BaseUnitOfMeasure and AdditionalUnitOfMeasure.
    ''' </summary>
    Property BaseUnits() As Integer
    Property AdditionalUnits() As Integer
    ''' <summary>
    ''' Conversion and Denominator are stored as two separate decimals, not as one ratio.
    ''' </summary>
    Property Conversion() As Decimal
    Property Denominator() As Decimal
    ''' <summary>
    ''' Batch, manufacturing-date and expiry switches. The per-batch Batch, ManufacturingDate and
    ''' ExpiryDate values are fields of the IStockItemBatchAllocation rows from BatchAllocations.
    ''' </summary>
    Property MaintainBatches() As Boolean
    Property TrackDateOfMfg() As Boolean
    Property ExpiryDates() As Boolean
    Property IsStandardRates() As Boolean

    Property RateOfExcise() As Decimal
    Property TariffType() As String

    ''' <summary>
    ''' The component rows come from ComponentList and CreateComponentListRow.
    ''' </summary>
    Property IsSetComponents() As Boolean

    Property BasicQty() As Decimal
    Property CostingMethod() As eStockItemCostingMethod
    Property ValuationMethod() As eStockItemValuationMethod
    Property IgnorePhysicalDifference() As Boolean
    Property IgnoreNegativeStock() As Boolean
    Property TreatPurchasesAsConsumed() As Boolean
    Property TreatSalesAsManufactured() As Boolean
    Property TreatRejectsAsScrap() As Boolean
    Property UseExpiredBatches() As Boolean

    ''' <summary>
    ''' Opening quantity, rate and value are three separate properties. Nothing here derives one
    ''' from the others; for example, 10 at a rate of 5 is not forced to a value of 50.
    ''' </summary>
    Property OpeningBalance() As Decimal
    Property OpeningRate() As Decimal
    Property OpeningValue() As Decimal

    Property VAT() As Decimal
    Property SAT() As Decimal
    Property IsMRPInclOfTax() As Boolean
    Property RateOfMRP() As Decimal
    Property TrackSerialNumbers() As Boolean
    Property HSNCode() As String
    Property IsInActive() As Boolean

    ''' <summary>
    ''' UseForExciseManufacturing is writable on the item, but ISalesInvoice exposes a read-only
    ''' property of the same name.
    ''' </summary>
    Property IsTraderExcise() As Boolean
    Property UseForExciseManufacturing() As Boolean

    ''' <summary>
    ''' Warranty details are a separate IWarranty object, next to the HasWarrantyPeriod switch.
    ''' </summary>
    Property HasWarrantyPeriod() As Boolean
    Property Warranty() As IWarranty

    ''' <summary>
    ''' Commission switch. The figures themselves are CommissionFixedAmount,
    ''' CommissionPercentageOfSale and CommissionMaximumAmount below.
    ''' </summary>
    Property AllowCommission() As Boolean

    Property BarCodeType() As eBarcodeSymbology
    Property IsNotDiscountable() As Boolean

    Property Bin() As String
    Property CommissionFixedAmount() As Decimal
    Property CommissionPercentageOfSale() As Decimal
    Property CommissionMaximumAmount() As Decimal
    Property ShowImage() As Boolean

    ''' <summary>
    ''' Dimensions are bare decimals. Their units come from the separate eStandardUoM properties
    ''' UnitForHeight, UnitForWidth and UnitForLength.
    ''' </summary>
    Property NettWeight() As Decimal
    Property GrossWeight() As Decimal
    Property Height() As Decimal
    Property Width() As Decimal
    Property Length() As Decimal

    Property UnitForHeight() As eStandardUoM
    Property UnitForWidth() As eStandardUoM
    Property UnitForLength() As eStandardUoM

    ''' <summary>
    ''' Supplier is a ledger reference, and the supplier's own name for the item is kept as a
    ''' string.
    ''' </summary>
    Property Supplier() As ILedger

    Property SupplierItemName() As String

    ''' <summary>
    ''' Reorder and minimum-order settings are two parallel groups of six fields each: a base
    ''' quantity, a period length and period unit, an as-higher switch, and a rounding method with
    ''' its limit.
    ''' </summary>
    Property ReorderBase() As Decimal
    Property ReOrderPeriodLength() As Integer
    Property ReOrderPeriod() As eReOrderPeriod
    Property ReOrderAsHigher() As Boolean
    Property ReOrderRoundType() As eRoundingMethods
    Property ReOrderRoundLimit() As Decimal

    Property MinimumOrderBase() As Decimal
    Property MinOrderPeriodLength() As Integer
    Property MinOrderPeriod() As eReOrderPeriod
    Property MinOrderAsHigher() As Boolean
    Property MinOrderRoundType() As eRoundingMethods
    Property MinOrderRoundLimit() As Decimal

#End Region

#Region "Views"
    ReadOnly Property View() As IStockItemView
#End Region

#Region "Create Aliasrows"
    ''' <summary>
    ''' Typed references to the group and units. Unit2 and Unit3 sit beside the base and additional
    ''' units, and batch rows carry matching OpeningBalance_Unit2 and OpeningBalance_Unit3 figures.
    ''' </summary>
    Property StockGroup() As IStockGroup
    Property AdditionalUnitOfMeasure() As IUnitOfMeasure
    Property BaseUnitOfMeasure() As IUnitOfMeasure
    Property Unit2() As IUnitOfMeasure
    Property Unit3() As IUnitOfMeasure
    Property UnitForPrinting() As eUnitForPrinting
#End Region

#Region "Kit Detail"
    ''' <summary>
    ''' Kit switches. Substitute rows are read through Substitute and added with CreateSubstitute.
    ''' </summary>
    Property HasSubstituteItem() As Boolean
    Property IsItemKit() As Boolean
    Property CalculatePriceBasedOnItemKitDetails() As Boolean
    Property PrintItemKitDetailsSeparately() As Boolean
#End Region
#Region "Create Aliasrows"
    Property IsRateInclusiveOfVAT() As Boolean
    Property Manufacturer() As IManufacturer
    Property Brand() As IBrand
    Property Model() As String
    Property TypeOfItem() As ITypeOfItem
    Property IsNonReturnable() As Boolean

#End Region

#Region "Trader Excise Properties"
    Property ExciseMfgItemName() As String
    Property ExciseMfgIdentificationMark() As String
    Property ExciseMfgChapterSubHeading() As String
    Property ExciseMfgAvgContentPerPkg() As Decimal
    Property ExciseMfgAbetment() As Decimal

#End Region
    Property StockCategory() As IStockCategory
#Region "Methods"
    Sub SaveAs(ByVal newName As String)
#End Region

#Region "Create AliasRows"
    ''' <summary>
    ''' Aliases and part numbers each have their own row factory and view.
    ''' </summary>
    Function CreateAliasRow() As IAliasStockItem
    Function CreateAliasStockItemPartNumberRow() As IAliasStockItemPartNumber
#End Region

#Region "Alias Views"
    ReadOnly Property [Alias]() As IAliasStockItemView
    ReadOnly Property AliasStockItemPartNumber() As IAliasStockItemPartNumberView
#End Region

#Region "StockItemValueList Views"
    ''' <summary>
    ''' Each list from here on follows one pattern: a read-only view for reading rows, and a Create
    ''' method that returns a new row of the matching child type.
    ''' </summary>
    ReadOnly Property ValueList() As IStockItemValueListView
    Function CreateValueListRow() As IStockItemValueList
#End Region

#Region "Default Ledger List"
    ReadOnly Property DefaultLedgerList() As IStockItemDefaultLedgerListView
    Function CreateDefaultLedgerListRow() As IStockItemDefaultLedgerList
#End Region

#Region "Stockitem components"
    ReadOnly Property ComponentList() As IStockItemComponentListView
    Function CreateComponentListRow() As IStockItemComponentList
#End Region

#Region "AdditionalCostOfManufacture List"
    ReadOnly Property AdditionalCostOfManufacture() As IAdditionalCostOfManufactureView
    Function CreateAdditionalCostOfManufacture() As IAdditionalCostOfManufacture
#End Region

#Region "Batch Allocations List"
    ReadOnly Property BatchAllocations() As IStockItemBatchAllocationView
    Function CreateBatchAllocationsRow() As IStockItemBatchAllocation
#End Region

#Region "PriceList "
    ReadOnly Property PriceList() As IStockItemPriceListView
    Function CreateStockItemPriceListRow() As IStockItemPriceList
#End Region
#Region "PriceList "
    ReadOnly Property Substitute() As IStockItemSubstituteView
    Function CreateSubstitute() As IStockItemSubstitute
#End Region
#Region "AttachmentList "
    ReadOnly Property Attachment() As IAttachmentView
    Function CreateAttachment() As IAttachment
#End Region

    Property IsCostCentresOn() As Boolean

#Region "Trader Excise"
    ReadOnly Property TraderExciseDetails() As IStockItemTraderExciseDetailView
    Function CreateTraderExciseDetailsRow() As IStockItemTraderExciseDetail
#End Region

#Region "ExciseManufacturing"
    ReadOnly Property ExciseManufacturingDetails() As IStockItemExciseManufacturingDetailView
    Function CreateExciseManufacturingDetail() As IStockItemExciseManufacturingDetail
#End Region

#Region "AttributeDetails"
    ReadOnly Property AttributeDetail() As IStockItemAttributeDetailView
    Function CreateAttributeDetailRow() As IStockItemAttributeDetail
#End Region

    ''' <summary>
    ''' Read-only decimal-place count for the base unit. IUnitOfMeasure has its own DecimalPlaces
    ''' property.
    ''' </summary>
    ReadOnly Property BaseUnitDecimalPlaces() As Integer
    ''' <summary>
    ''' Returns a Boolean. Batch rows keep their own HAS_ADDITIONAL_UNIT flag, which is set
    ''' separately.
    ''' </summary>
    Function HasAdditionalUnit() As Boolean
    ''' <summary>The item's attachments (each with FileName and Id).</summary>
    Function GetAttachments() As IList
End Interface

''' <summary>
''' View whose only member of its own is the factory for new stock items.
''' </summary>
Public Interface IStockItemView
    Inherits IBaseMasterView

#Region "Methods"
    Function CreateStockItem() As IStockItem
#End Region

End Interface
