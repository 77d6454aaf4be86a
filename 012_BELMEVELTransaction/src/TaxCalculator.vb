' Module of tax, total, rounding, VAT-rate and interest helpers over DRADEREL invoices, vouchers
' and allocations, together with two numbered enums. Because it is a module, every member is
' shared program-wide and callable without an instance. GetTotalAmount has three overloads, picked
' by the argument list: an invoice with decimal places, an invoice with ByRef outputs, or an
' inventory-allocation list. The private interest fields live at module level, so what one call
' leaves in them is what the next call from any caller sees.
Imports DRADEREL, DAL, SmartStock, CoreUIComp
Imports BELMEVEL.Transaction.TaxCalculator
Imports System.Data
Public Module TaxCalculator
    ''' <summary>
    ''' Each member's suffix repeats its explicit value (OnVATRate_10 = 10), so stored or compared
    ''' Integer values stay valid if members are reordered. No member is 0, so a default-initialised
    ''' variable of this type matches none of them.
    ''' </summary>
    Enum TypeOfCalculation As Integer
        AdditionalExcise = 1
        FlatRate_2 = 2
        Surcharge_3 = 3
        TotalAmountRounding_4 = 4
        UserDefinedValue_5 = 5
        BasedOnQuantity_6 = 6
        OnCurrentSubTotal_7 = 7
        OnItemRate_8 = 8
        OnTotalSales_9 = 9
        OnVATRate_10 = 10
        OnSATRate_11 = 11
    End Enum
    ''' <summary>
    ''' Values are explicit and not sequential: VAT is 5 though declared after SAT at 6, 0 belongs
    ''' to no member, and nothing equals 7 or more, so a default variable of this type matches no
    ''' case.
    ''' </summary>
    Enum TypeOfDuty
        Additional_Duty = 1
        On_Total_Sales = 2
        Surcharge_On_Tax = 3
        Tax_based_On_Rate = 4
        SAT = 6
        VAT = 5
    End Enum


    ''' <summary>
    ''' Module-level, so these three values outlive each call and are shared by every caller and
    ''' thread of the program.
    ''' </summary>
    Private InterestParam As InterestParameters
    Private PrevInterestRate As Decimal
    Private PrevInterestToDate As Date

    Public Function IsAllItemsOfSameVatTaxClass(ByVal TaxLedgerID As Integer, ByVal Voucher As DRADEREL.Voucher) As Boolean


    End Function

    Public Function GetCurrentSubTotal(ByVal Invoice As DRADEREL.InvoiceVoucher, ByVal AA As DRADEREL.AccountingAllocation, Optional ByVal IsCalcTaxOnCurrentSubTotal As Boolean = True) As Decimal

    End Function

    Public Function GetCSTAmount(ByVal Invoice As DRADEREL.InvoiceVoucher, ByVal VoucherTypeAbbr As String) As Decimal

    End Function

    Public Function GetTotalAmount(ByVal Invoice As DRADEREL.InvoiceVoucher, ByVal DecimalPlace As Integer, Optional ByVal IsPOS As Boolean = False) As Decimal

    End Function

    ''' <summary>
    ''' This Sub form returns its results through ByRef: amt, ActualQty, BilledQty, lUnit and
    ''' UnitDecimalPlace reach the caller only when variables, not expressions or properties, are
    ''' passed for them.
    ''' </summary>
    Public Sub GetTotalAmount(ByVal Invoice As DRADEREL.InvoiceVoucher, ByRef amt As Decimal, ByRef ActualQty As Decimal, ByRef BilledQty As Decimal, ByRef lUnit As String, ByVal DecimalPlace As Integer, ByRef UnitDecimalPlace As Integer, Optional ByVal IsPOS As Boolean = False)

    End Sub

    Public Sub ValidateVatTaxClassification(ByVal TaxClassification As Integer, ByVal Invoice As DRADEREL.InvoiceVoucher)

    End Sub

    Public Function GetTotalAmount(ByVal invLIST As DRADEREL.InventoryAllocations) As Decimal

    End Function

    ''' <summary>
    ''' Takes and returns Double, so a Decimal amount passes through binary floating point here; the
    ''' rounding method comes from BELMEVEL.eRoundingMethods.
    ''' </summary>
    Public Function Round(ByVal value As Double, ByVal roundingLimit As Double, ByVal method As BELMEVEL.eRoundingMethods) As Double

    End Function

    Public Function GetRateOfVat(ByVal TaxClassificationId As Integer) As Decimal

    End Function

    Public Function GetMRPAmount(ByVal AA As DRADEREL.AccountingAllocation, ByVal Voucher As DRADEREL.Voucher) As Decimal

    End Function

    Public Function CalcAutoInterestForBillWiseOFF(ByVal Voucher As DRADEREL.GeneralVoucher, ByVal AA As DRADEREL.AccountingAllocation) As Decimal

    End Function

    Public Function GetBillDetails(ByVal Invoice As DRADEREL.InvoiceVoucher) As DataTable

    End Function

    Public Function IsCategoryIDSame(ByVal LedgerID As Integer, ByVal TaxLedgerID As Integer) As Boolean

    End Function

    Private Function GetVatAmountForItem(ByVal TaxClassificationID As Integer, ByVal MRP As Decimal) As Decimal

    End Function

    Private Function GetOpeningBalance(ByVal LedgerID As Integer, ByVal Voucher As DRADEREL.GeneralVoucher) As Decimal

    End Function

    Private Function IsInterestCalculated(ByVal LedgerID As Integer, ByVal Voucher As DRADEREL.GeneralVoucher) As Boolean

    End Function

    Private Function GetLastVoucherDate(ByVal LedgerID As Integer, ByVal VouchersID As Integer) As Date

    End Function

    Private Function GetBalance(ByVal LedgerID As Integer, ByVal VoucherDate As Date, ByVal Voucher As DRADEREL.GeneralVoucher) As Decimal

    End Function

    Private Function GetEndDate(ByVal LedgerID As Integer, ByVal StartDate As Date, ByVal Voucher As DRADEREL.GeneralVoucher) As Date

    End Function

    Private Function GetNoofDays(ByVal StartDate As Date, ByVal EndDate As Date, Optional ByVal IsStartDateInclusive As Boolean = False) As Integer

    End Function

    Private Function GetInterestAmount(ByVal Balance As Decimal, ByVal Rate As Decimal, ByVal NoOfDays As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As Decimal

    End Function

    Private Function CalculateInterestByCalendarMonth(ByVal rateOfInterest As Decimal, ByVal amount As Decimal, ByVal startDate As Date, ByVal endDate As Date) As Decimal

    End Function
    Private Function GetAmtToCalculateForServiceTaxLedger(ByVal Invoice As DRADEREL.InvoiceVoucher, ByVal ServicetaxLedgerID As Integer) As Decimal

    End Function

    Private Sub GetInterestParameters(ByVal LedgerID As Integer, ByVal StartDate As Date)

    End Sub

    Private Sub FillInterestParameters(ByVal dr As DataRow)

    End Sub


End Module
