''' <summary>
''' Declares an inventory allocation line. It holds the item, quantities, rates and amounts as local
''' fields, read-only lists of accounting, batch, category, excise, UDF and description allocations,
''' and stock and serial detail. The item and unit appear both as names or IDs and as IStockItem or
''' IUnitOfMeasure objects, and nothing declared here keeps each pair in step.
''' </summary>
Public Interface IInventoryAllocation

#Region "Properties"

#Region "Local"

    Property ActualAmount() As Decimal
    ''' <summary>
    ''' ActualRate, RateInBase, ActualQtyInBase and BilledQtyInBase are Strings while Rate and the
    ''' quantities are Decimals, so callers must parse these before doing arithmetic.
    ''' </summary>
    Property ActualRate() As String
    Property AdditionalAmount() As Decimal
    Property Amount() As Decimal
    Property Discount() As Decimal
    Property IsDeemedPositive() As Boolean
    Property MRPRate() As Decimal
    Property Rate() As Decimal
    Property StockItemName() As String
    Property TagName() As String
    Property NumPackages() As String
    Property PackageMarks() As String
    Property Per() As String
    Property PerID() As Integer
    Property RateInBase() As String
    Property ActualQtyInBase() As String
    Property BilledQtyInBase() As String
    Property RateOfDuty() As Decimal
    Property StockItemID() As Integer
    ''' <summary>
    ''' ActualQuantity, BilledQuantity and the later Quantity are three separate Decimal properties,
    ''' and no relation between them is declared.
    ''' </summary>
    Property ActualQuantity() As Decimal
    Property BilledQuantity() As Decimal
    Property ItemAccount() As IStockItem
    Property UnitAccount() As IUnitOfMeasure

#End Region

#Region "Connections"

    ReadOnly Property LISTS_UDF() As IUDFLists
    ReadOnly Property List_AccountingAllocations() As IAccountingAllocations
    ReadOnly Property List_AdditionalDetails() As IAdditionalDetails
    ReadOnly Property List_BatchAllocations() As IBatchAllocations
    ReadOnly Property List_CategoryAllocations() As ICategoryAllocations
    ReadOnly Property List_USERDESCRIPTION() As IUserDescriptions
    ReadOnly Property List_ExciseAllocations() As IExciseAllocations

#End Region

    Property RoutingName() As String
    Property RoutingID() As Integer
    ReadOnly Property NetRate() As Decimal
    Property IsHidden() As Boolean
    Property TraderPLARGSlNo() As Integer
    Property AddlExpenseAmount() As Decimal
    Property AddlExpenseForexAmount() As Decimal

#End Region

    ''' <summary>
    ''' Has the same type as List_BatchAllocations; nothing here says whether both return the same
    ''' list.
    ''' </summary>
    ReadOnly Property BatchAllocations() As IBatchAllocations
    Sub ToStockItem()
    Property StockDetailID() As Integer
    Property Quantity() As Decimal
    Property KeepNoStock() As Boolean
    Property MeasurementUnit() As IMeasurementUnit
    ''' <summary>
    ''' Settable, unlike the ReadOnly list connections above, so callers may replace the whole
    ''' serial number list.
    ''' </summary>
    Property SerialNos() As List(Of ISerialNumber)
    Property Taxclassification() As Integer
End Interface
