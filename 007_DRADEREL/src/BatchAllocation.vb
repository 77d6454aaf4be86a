Imports BELMEVEL

''' <summary>
''' One batch line under an inventory allocation: godown, batch, quantities, rate and amount,
''' with its serial numbers, attributes and additional details.
''' </summary>
<Serializable()> Public Class BatchAllocation
    Inherits BaseChildEntity
    Implements IBatchAllocation

    Public Property AdditionalAmount As Decimal Implements IBatchAllocation.AdditionalAmount
    Public Property Amount As Decimal Implements IBatchAllocation.Amount
    Public Property BatchName As String Implements IBatchAllocation.BatchName
    Public Property Discount As Decimal Implements IBatchAllocation.Discount
    Public Property ExpiryPeriod As String Implements IBatchAllocation.ExpiryPeriod
    Public Property GodownName As String Implements IBatchAllocation.GodownName
    Public Property MfdOn As Date Implements IBatchAllocation.MfdOn
    Public Property OrderDueDate As Date Implements IBatchAllocation.OrderDueDate
    Public Property OrderNo As String Implements IBatchAllocation.OrderNo
    Public Property Per As String Implements IBatchAllocation.Per
    Public Property Rate As Decimal Implements IBatchAllocation.Rate
    Public Property TrackingNumber As String Implements IBatchAllocation.TrackingNumber
    Public Property ActualQuantity As Decimal Implements IBatchAllocation.ActualQuantity
    Public Property BilledQuantity As Decimal Implements IBatchAllocation.BilledQuantity
    Public Property GodownAccount As IGodown Implements IBatchAllocation.GodownAccount
    Public Property ExciseAmount As Decimal Implements IBatchAllocation.ExciseAmount
    Public Property QuotationNo As String Implements IBatchAllocation.QuotationNo
    Public Property QuotationDueDate As Date Implements IBatchAllocation.QuotationDueDate
    Public Property ActualQuantity2 As Decimal Implements IBatchAllocation.ActualQuantity2
    Public Property ActualQuantity3 As Decimal Implements IBatchAllocation.ActualQuantity3
    Public Property SequenceID As Integer Implements IBatchAllocation.SequenceID
    Public Property IsHidden As Boolean Implements IBatchAllocation.IsHidden
    Public Property AddlExpenseAmount As Decimal Implements IBatchAllocation.AddlExpenseAmount
    Public Property AddlExpenseForexAmount As Decimal Implements IBatchAllocation.AddlExpenseForexAmount
    Public Property Quantity As Decimal Implements IBatchAllocation.Quantity
    Public Property SerialNos As List(Of ISerialNumber) Implements IBatchAllocation.SerialNos
    Public ReadOnly Property List_AdditionalDetails As IAdditionalDetails = New AdditionalDetails() Implements IBatchAllocation.List_AdditionalDetails
    Public ReadOnly Property List_CategoryAllocations As ICategoryAllocations = New CategoryAllocations() Implements IBatchAllocation.List_CategoryAllocations
    Public ReadOnly Property List_SerialNo As ISerialNumbers = New SerialNumbers() Implements IBatchAllocation.List_SerialNo
    Public ReadOnly Property List_InventoryAllocations As IInventoryAllocations = New InventoryAllocations() Implements IBatchAllocation.List_InventoryAllocations
    Public ReadOnly Property List_AttributeDetails As IAttributeDetails = New AttributeDetails() Implements IBatchAllocation.List_AttributeDetails
    Public ReadOnly Property List_ExciseMfgWastages As IExciseMfgWastages Implements IBatchAllocation.List_ExciseMfgWastages

    Public ReadOnly Property NetRate As Decimal Implements IBatchAllocation.NetRate

    ''' <summary>The batch's ID in BatchMaster.</summary>
    Public Property BatchID As Integer
    Public Property ExpirationDate As Date
    Public Property GodownID As Integer
    Public Property StockItemID As Integer
    ''' <summary>Set on the batch allocations of a physical stock voucher.</summary>
    Public Property IsPhysicalStock As Boolean
    ''' <summary>True once the user deleted the allocation's row.</summary>
    Public Property IsDeleted As Boolean

    ''' <summary>The batch's manufacturing date: MfdOn.</summary>
    Public Property ManufacturingDate As Date
        Get
            Return MfdOn
        End Get
        Set(ByVal value As Date)
            MfdOn = value
        End Set
    End Property
    ''' <summary>The batch line's key under its item line.</summary>
    Public Property Code As String = String.Empty
    ''' <summary>The item line the batch line belongs to.</summary>
    Public Property InventoryAllocation As InventoryAllocation
    ''' <summary>The godown of the batch line.</summary>
    Public Property Godown As GodownInfo
    ''' <summary>The godown of the batch line (the same object as Godown).</summary>
    Public ReadOnly Property GodownInfo As GodownInfo
        Get
            Return Godown
        End Get
    End Property
    ''' <summary>The batch of the batch line.</summary>
    Public Property Batch As BatchInfo
    ''' <summary>The batch of the batch line (the same object as Batch).</summary>
    Public ReadOnly Property BatchInfo As BatchInfo
        Get
            Return Batch
        End Get
    End Property
End Class
