''' <summary>
''' One tax bill allocation: amounts split into surcharge and TDS parts, a bill type and date, a
''' credit period, and service tax party details.
''' </summary>
Public Interface ITaxBillAllocation
#Region "Properties"
    Property AddlEduSurchargeAmount() As Decimal
    Property AddlSurchargeAmount() As Decimal
    Property Amount() As Decimal
    Property BillType() As eBillType

    Property IsInputAvail() As Boolean
    Property Name() As String
    Property SurchargeAmount() As Decimal
    Property TDSAddlEduSurcharge() As Decimal
    Property TDSAddlSurcharge() As Decimal
    Property TDSSurcharge() As Decimal
    Property TDSTaxRate() As Decimal
    Property TDSLedger() As String
    Property GrossAmount() As Decimal
    ''' <summary>
    ''' The service tax party appears in three forms: bill and ledger strings, an integer ledger ID,
    ''' and an ILedger reference.
    ''' </summary>
    Property StPartyBill() As String
    Property StPartyLedger() As String
    Property AssessableAmount() As Decimal
    Property ExpenseAmount() As Decimal
    Property BillDate() As Date
    ''' <summary>
    ''' The credit period is kept both as a string and as a Date. Nothing in this contract keeps the
    ''' two in step.
    ''' </summary>
    Property CreditPeriodString() As String
    Property CreditPeriod() As Date
    Property ServiceTaxPartyAccount() As ILedger
#End Region

    Property IncomeTax() As Decimal
    Property StPartyLedgerID() As Integer
End Interface
