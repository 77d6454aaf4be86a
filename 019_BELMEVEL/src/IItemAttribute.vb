' Declares a stock item attribute master and the child records it owns. IItemAttribute holds item
' settings such as units, batches, valuation, VAT, excise, commission, kits and warranty. Each
' child list comes as a read-only view property paired with a Create function that returns a new
' row. Every child inherits IBaseChildEntity and has a View of the same type the master exposes
' for that list, and IItemAttributeView.CreateStockItemAttribute yields new masters.
Imports System.ComponentModel
Public Interface IItemAttribute
    Inherits BELMEVEL.IBaseMasterEntity

    ReadOnly Property RemoteID() As String

    Property ItemAttributeName() As String
    Property Description() As String

    Property IsDefaultLedgers() As Boolean
    Property ParentGroupID() As Integer
    Property CategoryID() As Integer
    Property Remarks() As String
    ''' <summary>
    ''' BaseUnits and AdditionalUnits are Integers, while BaseUnitOfMeasure and
    ''' AdditionalUnitOfMeasure below are IUnitOfMeasure objects; nothing here keeps the IDs and
    ''' objects in step.
    ''' </summary>
    Property BaseUnits() As Integer
    Property AdditionalUnits() As Integer
    Property Conversion() As Decimal 'This is for additional units
    ''' <summary>
    ''' A Decimal beside Conversion, so the two can be set independently.
    ''' </summary>
    Property Denominator() As Decimal
    Property MaintainBatches() As Boolean
    Property TrackDateOfMfg() As Boolean
    Property ExpiryDates() As Boolean
    Property RateOfExcise() As Decimal
    Property TariffType() As String
    ''' <summary>
    ''' Costing and valuation each take a value of their own enum, eStockItemCostingMethod and
    ''' eStockItemValuationMethod.
    ''' </summary>
    Property CostingMethod() As eStockItemCostingMethod
    Property ValuationMethod() As eStockItemValuationMethod
    Property IgnorePhysicalDifference() As Boolean
    Property IgnoreNegativeStock() As Boolean
    Property TreatPurchasesAsConsumed() As Boolean
    Property TreatSalesAsManufactured() As Boolean
    Property TreatRejectsAsScrap() As Boolean
    Property UseExpiredBatches() As Boolean

    ''' <summary>
    ''' The VAT rate is a Decimal, and whether prices include tax is carried separately by
    ''' IsMRPInclOfTax and IsRateInclusiveOfVAT.
    ''' </summary>
    Property VAT() As Decimal
    Property IsMRPInclOfTax() As Boolean
    Property RateOfMRP() As Decimal
    Property TrackSerialNumbers() As Boolean
    Property BasicQty() As Decimal
    Property HSNCode() As String

    ''' <summary>
    ''' These flags are separate from the TraderExciseDetails and ExciseManufacturingDetails lists,
    ''' and nothing declared ties a flag to whether its list has rows.
    ''' </summary>
    Property IsTraderExcise() As Boolean
    Property UseForExciseManufacturing() As Boolean
    Property HasWarrantyPeriod() As Boolean
    Property Warranty() As IWarranty
    Property AllowCommission() As Boolean

    Property StockCategory() As IStockCategory
    Property StockGroup() As IStockGroup
    Property AdditionalUnitOfMeasure() As IUnitOfMeasure
    Property BaseUnitOfMeasure() As IUnitOfMeasure
    Property BarCodeType() As eBarcodeSymbology
    Property IsNotDiscountable() As Boolean
    Property NettWeight() As Decimal
    Property GrossWeight() As Decimal
    Property Supplier() As ILedger
    Property Unit2() As IUnitOfMeasure
    Property Unit3() As IUnitOfMeasure
    Property UnitForPrinting() As eUnitForPrinting
    Property IsStandardRates() As Boolean
    Property IsSetComponents() As Boolean
    Property IsInActive() As Boolean
    Property Bin() As String
    ''' <summary>
    ''' Commission is described by three independent Decimals: a fixed amount, a percentage of sale
    ''' and a maximum; AllowCommission switches it.
    ''' </summary>
    Property CommissionFixedAmount() As Decimal
    Property CommissionPercentageOfSale() As Decimal
    Property CommissionMaximumAmount() As Decimal
    Property ShowImage() As Boolean
    Property SupplierItemName() As String
    Property HasSubstituteItem() As Boolean
    ''' <summary>
    ''' The kit pricing and printing choices are separate Booleans beside IsItemKit.
    ''' </summary>
    Property IsItemKit() As Boolean
    Property CalculatePriceBasedOnItemKitDetails() As Boolean
    Property PrintItemKitDetailsSeparately() As Boolean
    Property IsRateInclusiveOfVAT() As Boolean
    Property Manufacturer() As IManufacturer
    Property Brand() As IBrand
    Property Model() As String
    Property IncludeNameInStockItemName() As Boolean
    Property TypeOfItem() As ITypeOfItem

    'VAT Additional
    Property ExciseMfgItemName() As String
    Property ExciseMfgIdentificationMark() As String
    Property ExciseMfgChapterSubHeading() As String
    Property ExciseMfgAvgContentPerPkg() As Decimal
    Property ExciseMfgAbetment() As Decimal

    ''' <summary>
    ''' Leads to the master view; SaveAs takes the new name as a String.
    ''' </summary>
    ReadOnly Property View() As IItemAttributeView
    Sub SaveAs(ByVal newName As String)
    Function GetPossibleStockItemNames() As String()

    ''' <summary>
    ''' Each view property here pairs with the Create function on the next line for that same child
    ''' list.
    ''' </summary>
    ReadOnly Property AttributeDetails() As IItemAttributeDetailView
    Function CreateAttributesDetailsRow() As IItemAttributeDetail

    ReadOnly Property AttributeChildDetails() As IItemAttributeChildDetailsView
    Function CreateAttributesChildDetailsRow() As IItemAttributeChildDetails

    ReadOnly Property DefaultLedgerList() As IItemAttributeDefaultLedgerView
    Function CreateDefaultLedgerListRow() As IItemAttributeDefaultLedger

    ReadOnly Property ValueList() As IItemAttributeValueListView
    Function CreateValueListRow() As IItemAttributeValueList

    ReadOnly Property ComponentList() As IItemAttributeComponentListView
    Function CreateComponentListRow() As IItemAttributeComponentList

    ReadOnly Property AdditionalCostOfManufacture() As IItemAttributeAdditionalCostOfManufactureView
    Function CreateAdditionalCostOfManufacture() As IItemAttributeAdditionalCostOfManufacture

    ReadOnly Property Substitute() As IItemAttributeSubstituteView
    Function CreateSubstitute() As IItemAttributeSubstitute

    ReadOnly Property TraderExciseDetails() As IItemAttributeTraderExciseDetailView
    Function CreateTraderExciseDetailsRow() As IItemAttributeTraderExciseDetail

    ReadOnly Property ExciseManufacturingDetails() As IItemAttributeExciseManufacturingDetailView
    Function CreateExciseManufacturingDetail() As IItemAttributeExciseManufacturingDetail

    ''' <summary>
    ''' Declared after all the child lists; a plain Boolean switch.
    ''' </summary>
    Property IsCostCentresOn() As Boolean

End Interface

''' <summary>
''' Factory side of the master: creating a new IItemAttribute goes through this view.
''' </summary>
Public Interface IItemAttributeView
    Inherits BELMEVEL.IBaseMasterView

    Function CreateStockItemAttribute() As IItemAttribute

End Interface

''' <summary>
''' Here Attribute is a String, while IItemAttributeChildDetails.Attribute is an IAttributes object.
''' </summary>
Public Interface IItemAttributeDetail
    Inherits BELMEVEL.IBaseChildEntity

    Property Attribute() As String
    Property Name() As String
    Property Description() As String

    ReadOnly Property View() As IItemAttributeDetailView
End Interface

Public Interface IItemAttributeChildDetails
    Inherits BELMEVEL.IBaseChildEntity

    Property CategoryID() As Integer
    ''' <summary>
    ''' Holds the attribute as an IAttributes reference next to an Integer CategoryID.
    ''' </summary>
    Property Attribute() As IAttributes
    ReadOnly Property View() As IItemAttributeChildDetailsView

End Interface

''' <summary>
''' Percentage is a Double while RoundingLimit is a Decimal, so the two need conversion when mixed;
''' rounding and tax classification use the eRoundingMethods and eTaxClassification enums.
''' </summary>
Public Interface IItemAttributeDefaultLedger
    Inherits BELMEVEL.IBaseChildEntity
    Property Sales() As Boolean
    Property Percentage() As Double
    Property RoundingMethods() As eRoundingMethods
    Property RoundingLimit() As Decimal
    Property LedgerFromItem() As Boolean
    Property RemoveZeroEntries() As Boolean
    Property TaxClassification() As eTaxClassification
    ReadOnly Property View() As IItemAttributeDefaultLedgerView
    Property Ledger() As ILedger
End Interface

Public Interface IItemAttributeValueList
    Inherits BELMEVEL.IBaseChildEntity

    Property OnDate() As Date
    Property Purchase() As Boolean
    Property Rate() As Decimal

    ReadOnly Property View() As IItemAttributeValueListView
    ''' <summary>
    ''' Looks up by a date rather than by a key, unlike Contains(ID) on the excise detail rows and
    ''' Contains(StockItemID) on substitutes.
    ''' </summary>
    Function Contains(ByVal ApplicableFrom As Date) As Boolean

End Interface

Public Interface IItemAttributeComponentList
    Inherits BELMEVEL.IBaseChildEntity

    ''' <summary>
    ''' Each component row holds a Double quantity with one IGodown and one IStockItem reference.
    ''' </summary>
    Property ActualQty() As Double
    Property Godowns() As IGodown
    Property Items() As IStockItem

    ReadOnly Property View() As IItemAttributeComponentListView

End Interface

Public Interface IItemAttributeAdditionalCostOfManufacture
    Inherits BELMEVEL.IBaseChildEntity

    ''' <summary>
    ''' Rate, Amount and AmountPerUnit are three independent Decimals, and no formula linking them
    ''' is declared.
    ''' </summary>
    Property Ledger() As ILedger
    Property Rate() As Decimal
    Property Amount() As Decimal
    Property AmountPerUnit() As Decimal

    ReadOnly Property View() As IItemAttributeAdditionalCostOfManufactureView

End Interface


''' <summary>
''' Its members match IItemAttributeExciseManufacturingDetail except for the View type, and the two
''' share only IBaseChildEntity, so code written for one can't take the other.
''' </summary>
Public Interface IItemAttributeTraderExciseDetail
    Inherits Global.BELMEVEL.IBaseChildEntity
    Property TypeOfDuty() As Global.BELMEVEL.IExciseTypeOfDuty
    Property RateOfDuty() As Decimal
    Property MethodOfCalculation() As Global.BELMEVEL.eMethodOfExciseCalculation
    ReadOnly Property View() As Global.BELMEVEL.IItemAttributeTraderExciseDetailView
    ''' <summary>
    ''' Checks by an Integer ID.
    ''' </summary>
    Function Contains(ByVal ID As Integer) As Boolean


End Interface

Public Interface IItemAttributeExciseManufacturingDetail
    Inherits Global.BELMEVEL.IBaseChildEntity
    Property TypeOfDuty() As Global.BELMEVEL.IExciseTypeOfDuty
    Property RateOfDuty() As Decimal
    Property MethodOfCalculation() As Global.BELMEVEL.eMethodOfExciseCalculation
    ReadOnly Property View() As Global.BELMEVEL.IItemAttributeExciseManufacturingDetailView
    Function Contains(ByVal ID As Integer) As Boolean


End Interface

Public Interface IItemAttributeSubstitute
    Inherits Global.BELMEVEL.IBaseChildEntity
    ''' <summary>
    ''' Rank is a plain Integer; the interface declares no uniqueness or ordering among substitutes.
    ''' </summary>
    Property Rank() As Integer
    Property SubstituteStockItem() As Global.BELMEVEL.IStockItem
    ReadOnly Property View() As Global.BELMEVEL.IItemAttributeSubstituteView
    Function Contains(ByVal StockItemID As Integer) As Boolean
End Interface
