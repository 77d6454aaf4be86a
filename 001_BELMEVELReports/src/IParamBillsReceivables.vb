' Gathers the options for a bills and interest report on top of IDisplayOptions: the ledger or
' group it covers, which kind of report to build through its Is flags, the sort order from
' ESORT_BILLSRECEIVABLES, and ageing settings.
Option Strict Off
Option Explicit On
#Region " IParamBillsReceivables "
Public Interface IParamBillsReceivables

    Inherits IDisplayOptions
    Property SortingMethod() As ESORT_BILLSRECEIVABLES
    Property LedgerID() As Integer
    Property GroupID() As Integer
    Property GroupName() As String
    Property WindowID() As String
    Property LedgersUnderGroup() As Boolean
    Property FromGroupInterest() As Boolean
    Property FromLedgerOutStanding() As Boolean
    Property IsIntReceivable() As Boolean
    Property IsBillsReceivables() As Boolean
    Property IsLedgerWise() As Boolean
    Property IsForexGainLoss() As Boolean
    Property IsPendingBills() As Boolean
    Property IsOverdueBills() As Boolean
    Property UseBillDate() As Boolean
    Property PostDatedTrans() As Boolean
    Property ShowDetailed() As Boolean
    Property ShowQtyInfo() As Boolean

    Property ShowOpeningBal() As Boolean
    Property ShowAgeWise() As Boolean
    Property AgeCol() As Integer
    'interest function
    Property IsInterestReport() As Boolean
    Property IsOverrideParam() As Boolean
    Property IsOverrideAdvParam() As Boolean
    Property SlabwiseInterestCalculation() As Boolean
    Property MethodOfAging() As eAgeingAnalysis
    ''' <summary>
    ''' Unlike the single Integer Period of the other parameter interfaces, this one is a
    ''' two-dimensional Integer array whose bounds are left to the caller.
    ''' </summary>
    Property Period() As Integer(,)
    Property IsTDSReport() As Boolean


End Interface

#End Region
