''' <summary>
''' Declares the parameter contracts for the reports: each IParam interface groups read-write
''' properties that together make up one report's settings. Most of them inherit IDisplayOptions, so
''' an implementing options object must also carry those shared display members and can be passed to
''' any code typed as IDisplayOptions. Nothing here holds behaviour: storage, defaults and
''' validation belong to whatever class implements an interface. A few manufacturing interfaces
''' stand alone without IDisplayOptions, and iView, IReportData and ISearchResult describe
''' operations rather than settings.
''' </summary>
Public Interface IParamFundFlow
    Inherits IDisplayOptions

    ''' <summary>
    ''' ShowVertical, ShowPercent and ShowDetail are independent Boolean switches; the interface
    ''' allows any combination of them.
    ''' </summary>
    Property ShowVertical() As Boolean
    Property ShowPercent() As Boolean
    Property ShowDetail() As Boolean

    ''' <summary>
    ''' AutoColGroup, AutoRepeat, ColumnID, TotalColumnID and ShowTotalColumn recur with these same
    ''' types in IParamJobWorkAnalysis, IParamMaterialConsumptionSummary and IParamProfitLoss.
    ''' </summary>
    Property AutoColGroup() As Integer
    Property AutoRepeat() As AutoRepeatStyle
    Property ColumnID() As String
    ''' <summary>
    ''' TotalColumnID is a Boolean flag, not a String identifier like ColumnID beside it.
    ''' </summary>
    Property TotalColumnID() As Boolean
    Property ShowTotalColumn() As Boolean
End Interface

Public Interface IParamGroupInterest
    Inherits IDisplayOptions

    Property IsGroupWise() As Boolean
    Property ParentGroupID() As Integer
    Property SortingMethod() As Integer
    Property AppearenceOfName() As Integer
    ''' <summary>
    ''' IsIntReceivable is declared Integer while the other Is properties here are Boolean, so
    ''' implementers hold a number in it rather than True or False.
    ''' </summary>
    Property IsIntReceivable() As Integer

    Property IsPrimeGroup() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
End Interface

Public Interface IParamGroupPaymentPerformance
    Inherits IDisplayOptions

    ''' <summary>
    ''' Shares ParentGroupID, SortingMethod, AppearenceOfName, IsPrimeGroup, ShowDetailed and
    ''' ExpandToAllLevel with IParamGroupInterest, with matching types, and has IsLedgerWise where
    ''' that interface has IsGroupWise and IsIntReceivable.
    ''' </summary>
    Property ParentGroupID() As Integer
    Property SortingMethod() As Integer
    Property AppearenceOfName() As Integer
    Property IsLedgerWise() As Boolean
    Property IsPrimeGroup() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
End Interface

Public Interface IParamHistory
    Inherits IDisplayOptions

    ''' <summary>
    ''' WindowID is a String in every interface of this document that declares it, from this one
    ''' through IParamVoucherRegister, so callers fill it the same way whichever report they set up.
    ''' </summary>
    Property WindowID() As String
    Property ID() As Integer
End Interface

Public Interface IParamInventoryExtract
    Inherits IDisplayOptions

    ''' <summary>
    ''' IsSalesExtract, ShowDetailed, ExpandToAllLevel and VchType repeat in IParamVoucherExtract
    ''' with the same types.
    ''' </summary>
    Property IsSalesExtract() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
    Property VchType() As Integer
End Interface

Public Interface IParamItemMonthlySummary
    Inherits IDisplayOptions

    Property StockGroupID() As Integer
    Property StockItemID() As Integer
    Property GodownID() As Integer
    ''' <summary>
    ''' StockItemID and StockItemName are separate properties, so setting one does not change the
    ''' other unless the implementing class does so.
    ''' </summary>
    Property StockItemName() As String
    ''' <summary>
    ''' ENUM_PERIOD is a different type from the ePeriod enumeration declared with the report
    ''' options and from the Integer Period of the monthly cash flow and fund flow interfaces.
    ''' </summary>
    Property Period() As ENUM_PERIOD
    Property StockGroupMonthlySummary() As Boolean
    Property ShowGoodsIn() As Boolean
    Property ShowGoodsOut() As Boolean
    Property ShowClosingBalance() As Boolean
    Property ShowVertical() As Boolean

    Property ShowQty() As Boolean
    Property ShowValue() As Boolean

    Property ShowAltUnits() As Boolean
    Property ShowTailUnits() As Boolean
    Property ShowConsumption() As Boolean
    ''' <summary>
    ''' ValuationMethod and UnitForCalculation use the StockValuation types that IParamStockVoucher
    ''' also uses; IParamStockSummary uses the same valuation type under the name ValuationType.
    ''' </summary>
    Property ValuationMethod() As StockValuation.eValuationMethod
    Property ShowAverageDetails() As Boolean
    Property IsHighestAndLowestBalance() As Boolean
    Property UnitForCalculation() As StockValuation.UnitForCalculation
    ''' <summary>
    ''' Batch is a String, as in IParamStockVoucher.
    ''' </summary>
    Property Batch() As String
End Interface

Public Interface IParamItemMovementAnalysis
    Inherits IDisplayOptions

    Property StockItemName() As String
    Property StockItemID() As Integer
    Property NewColStkIDs() As String
    Property ShowSupplier() As Boolean
    Property ShowTransInward() As Boolean
    Property ShowBuyer() As Boolean
    Property ShowTransOutward() As Boolean
    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowValue() As Boolean
End Interface

Public Interface IParamItemVoucherAnalysis
    Inherits IDisplayOptions

    Property StockItemName() As String
    Property LedgerName() As String
    Property LedgerID() As Integer
    Property GroupID() As Integer
    Property GroupName() As String
    Property VoucherTypeID() As Integer
    Property VoucherName() As String
    Property VoucherType() As String
    Property ReportSection() As Enums.eReportSection
    Property TypeOfStockVoucher() As String
    ''' <summary>
    ''' Each From flag is its own Boolean, so the interface does not stop several of them from being
    ''' True at once.
    ''' </summary>
    Property FromTransferAnalysis() As Boolean
    Property FromLedgerAnalysis() As Boolean
    Property FromGroupAnalysis() As Boolean
    Property FromROItemMovementAnalysis() As Boolean
    Property ShowAddlCostCol() As Boolean
    Property ShowFullAddlCostDetails() As Boolean

    Property ShowDetailed() As Boolean
    Property ShowNarrations() As Boolean
    Property ShowActualQty() As Boolean
    Property ShowBilledQty() As Boolean
    Property ShowBaseRate() As Boolean
    Property ShowBaseValue() As Boolean
    Property ShowTotalValue() As Boolean
    Property ShowEffRate() As Boolean
End Interface

Public Interface IParamJobWorkAnalysis
    Inherits IDisplayOptions

    ''' <summary>
    ''' BudgetID and ShowBudget have the same names and types as in IParamTrialBalance.
    ''' </summary>
    Property BudgetID() As Integer
    Property ShowBudget() As Boolean

    Property ColumnName() As String
    Property CostCentreID() As Integer
    Property ShowDetailed() As Boolean
    Property ShowPercentage() As Boolean
    Property AutoRepeat() As AutoRepeatStyle
    Property ColumnID() As String
    Property TotalColumnID() As Boolean
    Property ShowTotalColumn() As Boolean
    Property AutoColGroup() As Integer
End Interface

Public Interface IParamLOA
    Inherits IDisplayOptions

    Property MasterType() As String
End Interface

Public Interface IParamLedgerAnalysis
    Inherits IDisplayOptions

    Property LedgerID() As Integer
    Property ShowPurchases() As Boolean
    Property ShowSales() As Boolean
    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowValue() As Boolean
    Property WindowID() As String
End Interface

Public Interface IParamLedgerForexGainLoss
    Inherits IDisplayOptions

    Property LedgerID() As Integer
End Interface

Public Interface IParamLedgerInterest
    Inherits IDisplayOptions

    Property LedgerID() As Integer
    Property IsOverrideParam() As Boolean

    Property OverrideAdvInterest() As Boolean
End Interface

Public Interface IParamLedgerMonthlySummary
    Inherits IDisplayOptions

    ''' <summary>
    ''' LedgerID and GroupID are both present; the interface itself does not require one to be zero
    ''' when the other is set.
    ''' </summary>
    Property Period() As ENUM_PERIOD
    Property LedgerID() As Integer
    Property GroupID() As Integer
    Property FromNegativeStock() As Boolean
    Property FromGroupSummary() As Boolean
    Property FromBalanceSheet() As Boolean
    Property ShowAverage() As Boolean
    Property ShowPercent() As Boolean
    Property ShowClosingBal() As Boolean
    Property ShowNettTrans() As Boolean
    Property ShowHighLowBal() As Boolean
    ''' <summary>
    ''' Voucher type is offered three ways, as abbreviation, name and Integer ID, and the interface
    ''' keeps no link between them.
    ''' </summary>
    Property VchTypeAbbr() As String
    Property VchTypeName() As String
    Property VchTypeID() As Integer
    ''' <summary>
    ''' AutoRepeat is an Integer here, while several other interfaces type it as AutoRepeatStyle.
    ''' </summary>
    Property AutoRepeat() As Integer
    Property ColumnID() As String
    Property TotalColumnID() As Boolean
    Property WindowID() As String
End Interface

Public Interface IParamLedgerPaymentPerformance
    Inherits IDisplayOptions

    Property LedgerID() As Integer
    Property ShowDetailed() As Boolean
End Interface

Public Interface IParamMaterialConsumptionSummary
    Inherits IDisplayOptions

    Property ShowDetailed() As Boolean
    Property CostCentreID() As Integer
    Property AutoColGroup() As Integer
    Property AutoRepeat() As AutoRepeatStyle
    Property ColumnID() As String
    Property TotalColumnID() As Boolean
    Property ShowTotalColumn() As Boolean
End Interface

''' <summary>
''' This interface and the three manufacturing interfaces after it do not inherit IDisplayOptions,
''' so implementers supply only the members listed, and instances cannot be passed where
''' IDisplayOptions is required unless the class implements that separately.
''' </summary>
Public Interface IParamMfgJrnlComparision


    Property ShowPercent() As Boolean
    Property ShowVariances() As Boolean
    Property ShowOrder() As Boolean
    ''' <summary>
    ''' Journals are identified twice, as MfgJrnlNo1 and MfgJrnlNo2 strings and as VoucherNo1 and
    ''' VoucherNo2 integers, and nothing in the interface keeps the two pairs in step.
    ''' </summary>
    Property MfgJrnlNo1() As String
    Property MfgJrnlNo2() As String
    Property ItemID() As Integer
    Property WID() As String
    'new props which used to populate mfg_jrnl combo box
    Property VoucherNo1() As Integer
    Property VoucherNo2() As Integer
End Interface

Public Interface IParamMfgJrnlReorderStatus

    Property WID() As String
End Interface

Public Interface IParamMfgJrnlVarianceCosting

    Property ShowVariances() As Boolean
    Property MfgJrnlNo() As String
    Property WID() As String
    Property VouchersID() As Integer 'Used as which Master type called me eg:- Mfg_Journal
End Interface

Public Interface IParamMfgProcessOrderDetails
    Property OrderNo() As String
    Property WID() As String
End Interface

Public Interface IParamMonthlyCashFlow
    Inherits IDisplayOptions

    ''' <summary>
    ''' Period is a plain Integer here rather than an enumeration, so any integer value is accepted
    ''' at this level.
    ''' </summary>
    Property Period() As Integer
    Property ShowAverage() As Boolean
    Property GroupMonthlyCashFlow() As Boolean
    Property AutoColGroup() As Integer
    Property GroupID() As Integer
End Interface

Public Interface IParamMonthlyFundFlow
    Inherits IDisplayOptions

    Property Period() As Integer
    ''' <summary>
    ''' GroupID is declared Boolean here, unlike the Integer GroupID of IParamMonthlyCashFlow, so it
    ''' carries only True or False.
    ''' </summary>
    Property GroupID() As Boolean
    Property MonthlyGroupFundFlow() As Boolean
    Property ShowAverage() As Boolean
End Interface

Public Interface IParamNewStockAgeingAnalysis
    Inherits IDisplayOptions

    Property GroupID() As Integer
    Property ShowExpired() As Boolean

    Property StockGroupName() As String
    Property AgeingStyle() As String
    ''' <summary>
    ''' Period is a two-dimensional Integer array; the rank is fixed at two but neither length is,
    ''' so readers need GetUpperBound(0) and GetUpperBound(1) instead of assumed sizes.
    ''' </summary>
    Property Period() As Integer(,)
    Property ShowAmount() As Boolean
End Interface

Public Interface IParamOrderDetails
    Inherits IDisplayOptions

    Property StockItemName() As String
    Property StockItemID() As Integer
    Property LedgerID() As Integer
    Property LedgerName() As String
    ''' <summary>
    ''' IsSalesOrder and the six outstanding, cleared and goods flags are independent Booleans with
    ''' no rule here that exactly one is set.
    ''' </summary>
    Property IsSalesOrder() As Boolean
    Property IsOutStandingSalesOrders() As Boolean
    Property IsClearedSalesOrders() As Boolean
    Property IsGoodsDeldOrdersNotRecd() As Boolean
    Property IsOutStandingPurchaseOrders() As Boolean
    Property IsClearedPurchaseOrders() As Boolean
    Property IsGoodsRecdOrdersNotSent() As Boolean
    Property IsBatchLocationDetails() As Boolean
    Property ShowDetailed() As Boolean
End Interface

Public Interface IParamProfitLoss
    Inherits IDisplayOptions

    ''' <summary>
    ''' IsSilent also appears, as a Boolean, in IParamTrialBalance.
    ''' </summary>
    Property IsSilent() As Boolean
    Property AutoRepeat() As AutoRepeatStyle
    Property TotalColumnID() As Boolean
    Property ColumnID() As String
    Property AutoColGroup() As Integer

    Property ShowPercent() As Boolean
    Property ShowVertical() As Boolean
    Property ShowGross() As Boolean
    Property ShowDetailed() As Boolean
    Property ShowTotalColumn() As Boolean

End Interface

Public Interface IParamRatioAnalysis
    Inherits IDisplayOptions

    Property ShowVertical() As Boolean
    Property ShowExplanation() As Boolean
End Interface

Public Interface IParamReOrderStatus
    Inherits IDisplayOptions

    Property StockGroupID() As Integer
    Property IsReOrderOnly() As Boolean
    Property BrandID() As Integer
End Interface

Public Interface IParamST3Report
    Inherits IDisplayOptions

    Property WindowID() As String
End Interface

Public Interface IParamST3ReportNew
    Inherits IDisplayOptions

    Property WindowID() As String
    Property ChallanTillDate() As Date
    ''' <summary>
    ''' Period uses the ePeriod enumeration, where AprilToSeptember is 0 and OctoberToMarch is 1, so
    ''' a field never assigned reads as AprilToSeptember.
    ''' </summary>
    Property Period() As ePeriod
End Interface

Public Interface IParamSalesPurchaseBillsPending
    Inherits IDisplayOptions

    Property IsSalesPending() As Boolean
    Property StockItemID() As Integer
    Property StockItemName() As String
    Property ShowOriginalQty() As Boolean
    Property ShowDetailed() As Boolean
    Property GodownID() As Integer
    Property ProjectID() As Integer
End Interface

Public Interface IParamServiceTaxPayables
    Inherits IDisplayOptions

    Property ShowDetail() As Boolean
    Property WindowID() As String
    Property IsServiceTaxPayable() As Boolean
End Interface

Public Interface IParamStatistics
    Inherits IDisplayOptions

    Property WindowID() As String
End Interface

Public Interface IParamStockQuery
    Inherits IDisplayOptions

    Property StockItemID() As Integer
    Property StockItemName() As String
    Property IsRelatedItemsOfSameGroup() As Boolean
    Property ShowRemarks() As Boolean
End Interface

Public Interface IParamStockSummary
    Inherits IDisplayOptions

    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowValue() As Boolean
    Property ShowOpeningBalance() As Boolean
    Property ShowGoodsIn() As Boolean
    Property ShowGoodsOut() As Boolean
    Property ShowClosingBalance() As Boolean
    Property ShowAltUnits() As Boolean
    Property ShowTailUnits() As Boolean
    Property ShowConsumption() As Boolean
    Property ShowExpAllLevInDetFormat() As Boolean
    Property ShowDetailed() As Boolean
    Property ParentID() As Integer
    Property GodownID() As Integer
    Property ShowAllItems() As Boolean
    Property WindowID() As String
    Property ValuationType() As StockValuation.eValuationMethod

    Property AutoRepeat() As Integer
    Property ColumnID() As String
    Property TotalColumnID() As Boolean
    Property ShowTotalColumn() As Boolean
    Property ShowConsumed() As Boolean
    Property ShowOtherTransfers() As Boolean
    Property CostCentreID() As Integer
    ''' <summary>
    ''' Keywords is a List(Of String), a reference type, so a backing field left uninitialized is
    ''' Nothing rather than an empty list.
    ''' </summary>
    Property Keywords() As List(Of String)
    Property UnitForCalculation() As StockValuation.UnitForCalculation
End Interface

Public Interface IParamStockVoucher
    Inherits IDisplayOptions

    Property Batch() As String
    Property StockItemID() As Integer
    Property GodownID() As Integer
    Property CostCentreID() As Integer
    Property VoucherType() As String
    ''' <summary>
    ''' AllVouchers, OnlyInwardEntries and OnlyOutwardEntries, like Inwards, Outwards and Closing
    ''' below, are independent Booleans; the interface does not enforce a single choice.
    ''' </summary>
    Property AllVouchers() As Boolean
    Property OnlyInwardEntries() As Boolean
    Property OnlyOutwardEntries() As Boolean
    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowValue() As Boolean
    Property Inwards() As Boolean
    Property Outwards() As Boolean
    Property Closing() As Boolean
    Property DefaultValuation() As Boolean
    Property ShowNarration() As Boolean
    Property ShowConsumption() As Boolean
    Property ValuationMethod() As StockValuation.eValuationMethod
    ''' <summary>
    ''' CalledFromIMS and CalledFromStockAgeingAnalysis are separate flags that the interface allows
    ''' to be True together.
    ''' </summary>
    Property CalledFromIMS() As Boolean
    Property CalledFromStockAgeingAnalysis() As Boolean
    Property UnitForCalculation() As StockValuation.UnitForCalculation
End Interface

Public Interface IParamTCS27B
    Inherits IDisplayOptions

    ''' <summary>
    ''' Every address part, including PinCode and Telephone, is a String, so leading zeros and
    ''' punctuation survive unchanged.
    ''' </summary>
    Property FlatNo() As String
    Property NameOfPremises() As String
    Property RoadOrStreetOrLane() As String
    Property AreaOrLocation() As String
    Property TownOrCityOrDistrict() As String
    Property State() As String
    Property PinCode() As String
    Property Telephone() As String
    Property EMail() As String

    Property ChallanDateTill() As Date
    Property FormType() As Enums.eFormName
    Property PreviousReceiptNo() As String
    ''' <summary>
    ''' NoOfAnnexuresEnclosed is a String, so it is not checked as a number at this level.
    ''' </summary>
    Property NoOfAnnexuresEnclosed() As String
    Property OtherInformation() As String
    Property Place() As String
    Property DateOfReport() As Date

    Property WindowID() As String
End Interface

Public Interface IParamTCS27D
    Inherits IDisplayOptions

    ''' <summary>
    ''' IParamTCS27D and IParamTCSChallan declare the same two members but are distinct types, so a
    ''' class implementing one does not satisfy the other.
    ''' </summary>
    Property LedgerID() As Integer
    Property IsTDS() As Boolean
End Interface

Public Interface IParamTCSChallan
    Inherits IDisplayOptions

    Property LedgerID() As Integer
    Property IsTDS() As Boolean
End Interface

''' <summary>
''' Friend makes this interface visible only inside its own assembly; Customize takes no arguments
''' and returns nothing.
''' </summary>
Friend Interface iView
    Sub Customize()
End Interface

''' <summary>
''' GetData and Options are both typed Object, so callers must cast to the concrete type they
''' expect, and a wrong cast fails only at run time with an InvalidCastException.
''' </summary>
Public Interface IReportData
    Function GetData() As Object
    Property Options() As Object
End Interface

Public Interface ISearchResult
    ''' <summary>
    ''' Declared as a method returning Boolean rather than a property, so implementers may compute
    ''' the answer on each call.
    ''' </summary>
    Function IsShowingSearchResult() As Boolean
End Interface

Public Interface IParamTDSComputation
    Inherits IDisplayOptions

    Property ShowPartyTDS_PAN_Number() As Boolean
    Property ShowTDSNotDeducted() As Boolean
End Interface

Public Interface IParamTR6Challan
    Inherits IDisplayOptions

    Property WindowID() As String
End Interface

Public Interface IParamTransferAnalysis
    Inherits IDisplayOptions

    Property JournalID() As Integer
    Property ShowProduction() As Boolean
    Property ShowConsumption() As Boolean
    Property ShowQty() As Boolean
    Property ShowRate() As Boolean
    Property ShowValue() As Boolean
End Interface

Public Interface IParamTrialBalance
    Inherits IDisplayOptions

    ''' <summary>
    ''' SortingMethod uses ESORT_TRIALBALANCE here, while the group interest and payment performance
    ''' interfaces type their SortingMethod as Integer.
    ''' </summary>
    Property Period() As ENUM_PERIOD
    Property ParentGroupID() As Integer
    Property BudgetID() As Integer
    Property SortingMethod() As ESORT_TRIALBALANCE

    Property IsCashBankBook() As Boolean
    Property IsPrimeGroup() As Boolean
    Property ShowBudget() As Boolean
    Property IsNegative() As Boolean
    Property IsCashFlowDr() As Boolean
    Property IsCashFlowCr() As Boolean
    Property IsFundFlow() As Boolean
    Property IsOutstanding() As Boolean
    ''' <summary>
    ''' The From and Is flags are independent Booleans; nothing in the interface limits how many are
    ''' True together.
    ''' </summary>
    Property FromGroupSummary() As Boolean
    Property FromTrialBalance() As Boolean
    Property FromBalanceSheet() As Boolean
    Property FromCashFlow() As Boolean
    Property FromFundFlow() As Boolean
    Property FromProfitLoss() As Boolean
    Property IsPending() As Boolean
    Property ShowPercent() As Boolean
    Property IsForexGainLoss() As Boolean

    Property ShowOpeningBal() As Boolean
    Property ShowClosingBal() As Boolean
    Property ShowTrans() As Boolean
    Property ShowNettTrans() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
    Property IsLedgerwise() As Boolean
    Property IsSilent() As Boolean
End Interface

Public Interface IParamVatClassificationVouchers
    Inherits IDisplayOptions

    Property VatClassificationID() As Integer
End Interface

Public Interface IParamVATComputation
    Inherits IDisplayOptions

    Property ShowAllVATClassification() As Boolean
    Property IncludeJournalEntries() As Boolean
End Interface

Public Interface IParamVATForms
    Inherits IDisplayOptions

    Property IsRefundClaimed() As Boolean
    Property IsTaxAdjustedUnderCST() As Boolean
End Interface

Public Interface IParamVoucherDetails
    Inherits IDisplayOptions

    Property WindowID() As String
    Property LedgerID() As Integer
    ''' <summary>
    ''' Type is a Byte, limited to 0 through 255; with VB's default overflow checking, converting a
    ''' larger value such as 256 raises an OverflowException.
    ''' </summary>
    Property Type() As Byte
End Interface

Public Interface IParamVoucherExtract
    Inherits IDisplayOptions

    ''' <summary>
    ''' FromDaybook, ShowColumnar and ShowExtract are independent Booleans that the interface lets
    ''' an implementer set together.
    ''' </summary>
    Property FromDaybook() As Boolean
    Property IsSalesExtract() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
    Property ShowColumnar() As Boolean
    Property ShowExtract() As Boolean
    Property VchType() As Integer
    Property VchAbbr() As String
    Property VchTypeName() As String
End Interface

Public Interface IParamVoucherRegister
    Inherits IDisplayOptions

    Property WindowID() As String
    Property Period() As ENUM_PERIOD
    ''' <summary>
    ''' VchType is an Integer paired with VchTypeAbbr and VchTypeName, matching the three voucher
    ''' type forms in IParamLedgerMonthlySummary, where the Integer is named VchTypeID.
    ''' </summary>
    Property VchType() As Integer

    Property IncludeChildVchTypes() As Boolean
    Property VchTypeAbbr() As String
    Property VchTypeName() As String
    Property FromStockTransfer() As Boolean
End Interface
