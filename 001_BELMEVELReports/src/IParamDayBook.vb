' Declares read-write settings for a day book report: flags for extra detail to show, flags for
' where the report was opened from, and filter values for ledger and group criteria, cost centre,
' voucher type and reconciliation. It has no logic of its own, so an implementing class stores
' every value. With Option Strict Off, assignments to these properties may narrow types
' implicitly.
Option Strict Off
Option Explicit On
Imports BELMEVEL.Reports.ReportsCore.modDeclare

#Region " IParamDayBook "
''' <summary>
''' Any implementer must also supply every member of IDisplayOptions, so this type can be passed
''' wherever IDisplayOptions is expected.
''' </summary>
Public Interface IParamDayBook

    Inherits IDisplayOptions
    Property ShowLineBalance() As Boolean
    Property MethodOfBalancing() As eMethodOfBalancing
    Property WindowID() As String
    Property IsVoucherTitle() As Boolean
    Property ShowDetailed() As Boolean
    ''' <summary>
    ''' The From flags here and below are separate Booleans, and nothing in this interface stops
    ''' more than one of them from being True.
    ''' </summary>
    Property FromCashFlow() As Boolean
    Property FromFundFlow() As Boolean
    Property MultiAccountPrinting() As Boolean
    Property LedgerCriteriaID() As Integer
    Property GroupCriteriaID() As Integer
    Property CostCentreID() As Integer
    Property VchType() As eVchType
    Property FromGroupCashFlow() As Boolean
    Property FromGroupFundFlow() As Boolean
    Property FromDayBook() As Boolean
    Property FromCCBreakUp() As Boolean
    Property FromSalesPurcOrder() As Boolean
    Property ShowNarration() As Boolean
    Property ShowBillwiseDetail() As Boolean
    Property ShowCostCentreDetail() As Boolean
    Property ShowInventoryDetail() As Boolean
    Property ShowEnteredAlteredBy() As Boolean
    Property ShowDescription() As Boolean
    Property ShowForex() As Boolean
    Property ShowColumnar() As Boolean
    Property ShowExtract() As Boolean
    Property VoucherEntryType() As Integer
    ''' <summary>
    ''' Typed as Integer, not an ESORT enum, so the compiler accepts any number.
    ''' </summary>
    Property SortingMethod() As Integer
    Property AppearenceOfName() As Integer
    Property IsOptionalVoucher() As Boolean
    Property IsPostDatedVoucher() As Boolean

    ''' <summary>
    ''' Credit and debit are separate flags, so both or neither may be set.
    ''' </summary>
    Property IsGroupCashFlowCr() As Boolean
    Property IsGroupCashFlowDr() As Boolean

    ''' <summary>
    ''' IsLedgerWise and IsGroupWise are independent Booleans, and both can be True at once.
    ''' </summary>
    Property IsLedgerWise() As Boolean
    Property IsGroupWise() As Boolean
    Property FromJobWorkAnalysis() As Boolean
    Property ReconciledVouchers() As Boolean
    ''' <summary>
    ''' A Date cannot hold null; assigning Nothing gives 1 January 0001.
    ''' </summary>
    Property ReconcileDate() As Date
    ''' <summary>
    ''' VoucherType, VoucherTypeName, VoucherTypeID and VchType are separate members, and nothing
    ''' here keeps them consistent.
    ''' </summary>
    Property VoucherType() As String

    Property VoucherTypeName() As String
    Property VoucherTypeID() As Integer
    Property ShowClearVouchers() As Boolean
    Property VouchersID() As String
    Property TypeOfEntriesToShow As TypeOfEntries
    Property ShowOpeningBalance As Boolean


End Interface
#End Region
