''' <summary>
''' Declares an inventory entry with quantities, rate and amounts. Unlike IInventoryAllocation, its
''' accounting and batch lists are settable, and NetRate is its only read-only member.
''' </summary>
Public Interface IInventoryEntry

#Region "Properties"

#Region "Connections"

    Property List_AccountingAllocations() As IAccountingAllocations
    Property List_BatchAllocations() As IBatchAllocations

#End Region

#Region "Local"

    Property ActualQty() As Decimal
    Property AdditionalAmount() As Decimal
    Property Amount() As Decimal
    Property BilledQty() As Decimal
    Property IsDeemedPositive() As Boolean
    Property Rate() As Decimal
    Property StockItemName() As String

    ReadOnly Property NetRate() As Decimal


#End Region

#End Region

End Interface
