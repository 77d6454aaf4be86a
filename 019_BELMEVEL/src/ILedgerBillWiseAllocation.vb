''' <summary>
''' A bill row in a ledger's BillAllocations: name, bill date, credit period as both Date and text,
''' amount with its Credit side, forex currency, amount and rate, and a read-only LedgerID. Each row
''' owns its own interest rows. Contains takes a bill name and returns a Boolean.
''' </summary>
Public Interface ILedgerBillWiseAllocation
    Inherits IBaseChildEntity

#Region "Properties"

    Property Name() As String

    Property BillDate() As Date

    Property CreditPeriod() As Date

    Property Amount() As Decimal

    Property Credit() As Boolean

    Property CreditPeriodString() As String

    ReadOnly Property LedgerID() As Integer

#End Region

#Region "Functions"

    Function Contains(ByVal BillName As String) As Boolean

#End Region

#Region "Views"

    Property ForExCurrency() As ICurrency

    Property ForExAmountString() As String

    Property ForexAmount() As Decimal

    Property ForExConversionRate() As Decimal

    ReadOnly Property InterestDetails() As ILedgerInterestDetailView
    Function CreateInterestDetailsRow() As ILedgerInterestDetail

    ReadOnly Property View() As ILedgerBillWiseAllocationView

#End Region

End Interface
