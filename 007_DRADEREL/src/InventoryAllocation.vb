Imports BELMEVEL

''' <summary>
''' One stock item line of a voucher: item, quantities, rate and amount, with its batch, category,
''' accounting, excise and additional-detail allocations.
''' </summary>
<Serializable()> Public Class InventoryAllocation
    Inherits BaseChildEntity
    Implements IInventoryAllocation

    Public Property ActualAmount As Decimal Implements IInventoryAllocation.ActualAmount
    Public Property ActualRate As String Implements IInventoryAllocation.ActualRate
    Public Property AdditionalAmount As Decimal Implements IInventoryAllocation.AdditionalAmount
    Public Property Amount As Decimal Implements IInventoryAllocation.Amount
    ''' <summary>The tax worked out on the line's amount.</summary>
    Public Property TaxAmount As Decimal
    Public Property Discount As Decimal Implements IInventoryAllocation.Discount
    Public Property IsDeemedPositive As Boolean Implements IInventoryAllocation.IsDeemedPositive
    Public Property MRPRate As Decimal Implements IInventoryAllocation.MRPRate
    Public Property Rate As Decimal Implements IInventoryAllocation.Rate
    Public Property StockItemName As String Implements IInventoryAllocation.StockItemName
    Public Property TagName As String Implements IInventoryAllocation.TagName
    Public Property NumPackages As String Implements IInventoryAllocation.NumPackages
    Public Property PackageMarks As String Implements IInventoryAllocation.PackageMarks
    Public Property Per As String Implements IInventoryAllocation.Per
    Public Property PerID As Integer Implements IInventoryAllocation.PerID
    Public Property RateInBase As String Implements IInventoryAllocation.RateInBase
    Public Property ActualQtyInBase As String Implements IInventoryAllocation.ActualQtyInBase
    Public Property BilledQtyInBase As String Implements IInventoryAllocation.BilledQtyInBase
    Public Property RateOfDuty As Decimal Implements IInventoryAllocation.RateOfDuty
    Public Property StockItemID As Integer Implements IInventoryAllocation.StockItemID
    Public Property ActualQuantity As Decimal Implements IInventoryAllocation.ActualQuantity
    Public Property BilledQuantity As Decimal Implements IInventoryAllocation.BilledQuantity
    Public Property ItemAccount As IStockItem Implements IInventoryAllocation.ItemAccount
    Public Property UnitAccount As IUnitOfMeasure Implements IInventoryAllocation.UnitAccount
    Public Property RoutingName As String Implements IInventoryAllocation.RoutingName
    Public Property RoutingID As Integer Implements IInventoryAllocation.RoutingID
    Public ReadOnly Property NetRate As Decimal Implements IInventoryAllocation.NetRate
    Public Property IsHidden As Boolean Implements IInventoryAllocation.IsHidden
    Public Property TraderPLARGSlNo As Integer Implements IInventoryAllocation.TraderPLARGSlNo
    Public Property AddlExpenseAmount As Decimal Implements IInventoryAllocation.AddlExpenseAmount
    Public Property AddlExpenseForexAmount As Decimal Implements IInventoryAllocation.AddlExpenseForexAmount
    Public Property StockDetailID As Integer Implements IInventoryAllocation.StockDetailID
    Public Property Quantity As Decimal Implements IInventoryAllocation.Quantity
    Public Property KeepNoStock As Boolean Implements IInventoryAllocation.KeepNoStock
    Public Property MeasurementUnit As IMeasurementUnit Implements IInventoryAllocation.MeasurementUnit
    Public Property SerialNos As List(Of ISerialNumber) Implements IInventoryAllocation.SerialNos

    Public ReadOnly Property LISTS_UDF As IUDFLists = New UDFLists() Implements IInventoryAllocation.LISTS_UDF
    Public ReadOnly Property List_AccountingAllocations As IAccountingAllocations = New AccountingAllocations() Implements IInventoryAllocation.List_AccountingAllocations
    Public ReadOnly Property List_AdditionalDetails As IAdditionalDetails = New AdditionalDetails() Implements IInventoryAllocation.List_AdditionalDetails
    Public ReadOnly Property List_BatchAllocations As IBatchAllocations = New BatchAllocations() Implements IInventoryAllocation.List_BatchAllocations
    Public ReadOnly Property List_CategoryAllocations As ICategoryAllocations = New CategoryAllocations() Implements IInventoryAllocation.List_CategoryAllocations
    Public ReadOnly Property List_USERDESCRIPTION As IUserDescriptions = New UserDescriptions() Implements IInventoryAllocation.List_USERDESCRIPTION
    Public ReadOnly Property List_ExciseAllocations As IExciseAllocations = New ExciseAllocations() Implements IInventoryAllocation.List_ExciseAllocations

    ''' <summary>
    ''' The batch lines of this item line (the same list as List_BatchAllocations).
    ''' </summary>
    Public ReadOnly Property BatchAllocations As IBatchAllocations Implements IInventoryAllocation.BatchAllocations
        Get
            Return List_BatchAllocations
        End Get
    End Property

    ''' <summary>
    ''' Takes the stock item's name from ItemAccount, when one is set.
    ''' </summary>
    Public Sub ToStockItem() Implements IInventoryAllocation.ToStockItem
        If ItemAccount Is Nothing Then Return
        StockItemName = ItemAccount.Name
    End Sub

    ''' <summary>
    ''' The accounting lines of this item line (the same list as List_AccountingAllocations).
    ''' </summary>
    Public ReadOnly Property AccountingAllocations As IAccountingAllocations
        Get
            Return List_AccountingAllocations
        End Get
    End Property

    Public Property LedgerID As Integer
    ''' <summary>The BatchMaster row of the item's batch (physical stock worksheet).</summary>
    Public Property BatchMasterID As Integer
    ''' <summary>Set on the allocations of a physical stock voucher (Nothing until the screen sets it).</summary>
    Public Property IsPhysicalStock As Boolean?
    ''' <summary>True once the user deleted the allocation's row.</summary>
    Public Property IsDeleted As Boolean
    Public Property ReferenceID As Integer
    Public Property ReferenceAllocation As Integer
    Public Property AdditionalCost As Decimal
    ''' <summary>
    ''' The VAT tax classification of the line.
    ''' </summary>
    Public Property Taxclassification As Integer Implements IInventoryAllocation.Taxclassification
    Public ReadOnly Property VatClassification As Integer
        Get
            Return Taxclassification
        End Get
    End Property
    ''' <summary>The allocation's key in its voucher's InventoryAllocations (text of the grid's Hidden cell).</summary>
    Public Property Code As String = String.Empty
    ''' <summary>The code of the allocation this one was copied from (memorized / altered vouchers); empty when none.</summary>
    Public Property OrgIACode As String = String.Empty
    ''' <summary>The stock item of the line (ID, name, whether it keeps stock, unit multiplication factor).</summary>
    Public Property StockItem As StockItemInfo
    ''' <summary>The godown of the line.</summary>
    Public Property Godown As GodownInfo
    ''' <summary>The godown of the line (the same object as Godown).</summary>
    Public ReadOnly Property GodownInfo As GodownInfo
        Get
            Return Godown
        End Get
    End Property
    ''' <summary>The batch of the line.</summary>
    Public Property Batch As BatchInfo
    ''' <summary>The batch of the line (the same object as Batch).</summary>
    Public ReadOnly Property BatchInfo As BatchInfo
        Get
            Return Batch
        End Get
    End Property
    ''' <summary>The voucher class the line is posted under (Nothing: none).</summary>
    Public Property VoucherClass As VoucherClassInfo
    Public Property PenaltyTaxRate As Decimal
    ''' <summary>The actual quantity (ActualQuantity).</summary>
    Public Property ActualQty As Decimal
        Get
            Return ActualQuantity
        End Get
        Set(ByVal value As Decimal)
            ActualQuantity = value
        End Set
    End Property
    ''' <summary>The item's display text the grid shows for the line (physical stock).</summary>
    Public Property ItemInfo As String
    ''' <summary>The batch lines of a physical stock line.</summary>
    Public Property BatchAllocationList As New ObjectList(Of BatchAllocation)
    ''' <summary>The cost allocations of the line.</summary>
    Public Property AllocationList As New ObjectList(Of CostAllocation)
    ''' <summary>The date of the line (the voucher date as of the voucher type's first date).</summary>
    Public Property [Date] As Date
End Class
