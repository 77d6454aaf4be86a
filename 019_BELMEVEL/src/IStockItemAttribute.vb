''' <summary>
''' Stock item attribute master record. It inherits IBaseMasterEntity and owns three child tables:
''' details, default ledgers and excise. Each table has its own row factory below.
''' </summary>
Public Interface IStockItemAttribute
  Inherits IBaseMasterEntity

#Region "Property"

  ''' <summary>
  ''' Read-only, so callers can read this ID but never assign it through the interface.
  ''' </summary>
  ReadOnly Property RemoteID() As String

  'Text field with Maximum Length 50
  Property ItemAttributeName() As String

  'Text field with Maximum Length 255
  Property Description() As String

  'Boolean property, Initialize the Editvalue with False
  Property IsDefaultLedgers() As Boolean

  'Integer property which should be initialize with Zero
  Property ParentGroupID() As Integer

  'Integer Property, Initialize with Zero
  Property CategoryID() As Integer

  'Text field with Maximum Length 255
  Property Remarks() As String

  Property BaseUnits() As Integer

  Property AdditionalUnits() As Integer


  'Numeric property with Maximum Length 18 and Maximum Precesion 6
  Property Conversion() As Decimal
  'Numeric property with Maximum Length 18 and Maximum Precesion 2
  Property Denominator() As Decimal
  'Boolean Property, Initialize with False
  Property MaintainBatches() As Boolean
  'Boolean property, Initialize with False
  Property TrackDateOfMfg() As Boolean
  'Boolean property, Initialize with False
  Property ExpiryDates() As Boolean
  'Numeric property
  Property RateOfExcise() As Decimal
  'Text field
  Property TariffType() As String

  'Enumeration
  Property CostingMethod() As eStockItemCostingMethod

  'Enumeration
  Property ValuationMethod() As eStockItemValuationMethod

  'Boolean property, Initialize with False
  Property IgnorePhysicalDifference() As Boolean
  'Boolean property, Initialize with False
  Property IgnoreNegativeStock() As Boolean
  'Boolean property, Initialize with False
  Property TreatPurchasesAsConsumed() As Boolean

  'Boolean property, Initialize with False
  Property TreatSalesAsManufactured() As Boolean

  'Boolean property, Initialize with False
  Property TreatRejectsAsScrap() As Boolean

  'Boolean property, Initialize with False
  Property UseExpiredBatches() As Boolean


  'Numeric property
  Property VAT() As Decimal
  'Boolean Property
  Property IsMRPInclOfTax() As Boolean
 
  'Numeric property
  Property RateOfMRP() As Decimal
  'Boolean property, Initialize with False
  Property TrackSerialNumbers() As Boolean

  'Numeric Property, Initialize the EditValue with 1 as Basic Quantity
  Property BasicQty() As Decimal
  'Text field with Maximum Length 8
  Property HSNCode() As String

  'Boolean property, Initialize with False
  Property IsExcise() As Boolean


  'Boolean property, Initialize with False
  Property HasWarrantyPeriod() As Boolean

  'Object Property
  Property Warranty() As IWarranty

  'Boolean property, Initialize with False
  Property AllowCommission() As Boolean

  'Object property
  'This Object contains Id and Name
  Property StockCategory() As IStockCategory

  'Object property
  'This Object contains Id and Name
  Property StockGroup() As IStockGroup

  ''' <summary>
  ''' Same IUnitOfMeasure type as BaseUnitOfMeasure below.
  ''' </summary>
  Property AdditionalUnitOfMeasure() As IUnitOfMeasure

  'Object property
  'This Object contains Id and Name
  Property BaseUnitOfMeasure() As IUnitOfMeasure

  'ReadOnly Property
  ReadOnly Property View() As IStockItemAttributeView

#End Region

#Region "Subs"

  ''' <summary>
  ''' ItemAttributeName is limited to 50 characters, so newName should stay within that length.
  ''' </summary>
  Sub SaveAs(ByVal newName As String)


#End Region

#Region "StockItemAttribute: AttributeDetails"

  'Tabular Property
  ReadOnly Property AttributeDetails() As IStockItemAttributeDetailView

  ''' <summary>
  ''' Row factory for the AttributeDetails table, whose property cannot be reassigned.
  ''' </summary>
  Function CreateAttributesDetailsRow() As IStockItemAttributeDetail



#End Region

#Region "StockItemAttribute : Default Ledger"

  'Tabular Property
  ReadOnly Property DefaultLedgerList() As IStockItemAttributeDefaultLedgerView

  ''' <summary>
  ''' Row factory for the DefaultLedgerList table, whose property cannot be reassigned.
  ''' </summary>
  Function CreateDefaultLedgerListRow() As IStockItemAttributeDefaultLedger

#End Region

#Region "StockItemAttribute : ExciseDetail"

  ''' <summary>
  ''' Read-only view of the excise rows. New rows come from CreateExciseDetailsRow.
  ''' </summary>
  ReadOnly Property ExciseDetails() As IStockItemAttributeExciseDetailView

  ''' <summary>
  ''' Returns an IStockItemAttributeExciseDetail, the child type of this table.
  ''' </summary>
  Function CreateExciseDetailsRow() As IStockItemAttributeExciseDetail

#End Region

End Interface
