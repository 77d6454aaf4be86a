''' <summary>
''' Describes one batch line of an inventory allocation: the godown and batch name, order and
''' quotation references, and quantities and money amounts. Read-only child collections hold
''' additional details, cost categories, serial numbers, nested inventory allocations, attributes
''' and excise wastage.
''' </summary>
Public Interface IBatchAllocation

    Property AdditionalAmount() As Decimal
    Property Amount() As Decimal
    Property BatchName() As String
    Property Discount() As Decimal
    Property ExpiryPeriod() As String
    Property GodownName() As String
    Property MfdOn() As Date
    Property OrderDueDate() As Date
    Property OrderNo() As String
    Property [Per]() As String
    Property Rate() As Decimal
    Property TrackingNumber() As String
    ''' <summary>
    ''' ActualQuantity, ActualQuantity2, ActualQuantity3, BilledQuantity and Quantity are separate
    ''' settable properties, and each is set on its own through this interface.
    ''' </summary>
    Property ActualQuantity() As Decimal
    Property BilledQuantity() As Decimal
    Property GodownAccount() As IGodown
    Property ExciseAmount() As Decimal
    Property QuotationNo() As String
    Property QuotationDueDate() As Date
    Property ActualQuantity2() As Decimal
    Property ActualQuantity3() As Decimal
    Property SequenceID() As Integer
    ''' <summary>
    ''' NetRate is read-only, unlike Rate above, so it cannot be assigned through this interface.
    ''' </summary>
    ReadOnly Property NetRate() As Decimal
    Property IsHidden() As Boolean
    ReadOnly Property List_AdditionalDetails() As IAdditionalDetails
    ReadOnly Property List_CategoryAllocations() As ICategoryAllocations
    ReadOnly Property List_SerialNo() As ISerialNumbers
    ReadOnly Property List_InventoryAllocations() As IInventoryAllocations
    ReadOnly Property List_AttributeDetails() As IAttributeDetails
    ReadOnly Property List_ExciseMfgWastages() As IExciseMfgWastages
    Property AddlExpenseAmount() As Decimal
    Property AddlExpenseForexAmount() As Decimal

    Property Quantity() As Decimal
    Property SerialNos() As List(Of ISerialNumber)
End Interface
