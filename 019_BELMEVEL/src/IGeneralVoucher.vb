''' <summary>
''' Declares three contracts. IGeneralVoucher extends IVoucher with a read-only accounting
''' allocation list, a party ledger name, a class name, a cost level and assignable export details.
''' IFeaturesType is a flat block of settings, mostly Boolean switches, with contact, excise, VAT
''' and year fields beside them. IFiscalYearCollection is an IGenericCollection of IFiscalYear with
''' collection-wide Load, Delete and Save.
''' </summary>
Public Interface IGeneralVoucher
    Inherits IVoucher

#Region "Properties"

#Region "Connections"

    ''' <summary>
    ''' ReadOnly means the list reference can't be replaced through this interface, so callers work
    ''' on the IAccountingAllocations it returns.
    ''' </summary>
    ReadOnly Property LIST_ACCOUNTINGALLOCATIONS() As IAccountingAllocations

#End Region

    ''' <summary>
    ''' The party ledger is named by a String here, not held as an ILedger reference.
    ''' </summary>
    Property PartyLedgerName() As String
    Property ClassName() As String
    Property AutoCostLevel() As String
    ''' <summary>
    ''' Unlike the allocation list, export details can be assigned whole.
    ''' </summary>
    Property ExportDetails() As IGeneralVoucherExportDetails

#End Region

End Interface


''' <summary>
''' Has no base interface, and every member except SetDeafults is a property. State is the only
''' read-only one, so an implementer must accept writes to all the others.
''' </summary>
Public Interface IFeaturesType

#Region "Properties"

    Property AcceptSupplementryDetails() As Boolean
    Property ActivateInterestCalculation() As Boolean
    Property AddNotesForLedgerAccounts() As Boolean
    Property Allow0ValuedEntriesInVouchers() As Boolean
    Property AllowAdvancedEntriesInAccountsMasters() As Boolean
    Property AllowAdvancedEntriesInInventoryMasters() As Boolean
    Property AllowAliasesAlongWithNames() As Boolean
    Property AllowCashAccountsInJournals() As Boolean
    Property AllowComponentListDetailsBillOfMaterials() As Boolean
    Property AllowExpencesFixedAssetsInPurchaseVouchers() As Boolean
    Property AllowIncomeAccountsInSalesVouchers() As Boolean
    Property AllowInvoicing() As Boolean
    Property AllowModificationOfAllFieldsDuringEntry() As Boolean
    Property AllowMultiCurrency() As Boolean
    Property AllowPurchaseOrderProcessing() As Boolean
    Property AllowSalesOrderProcessing() As Boolean
    Property AllowSeparateBuyerAndConsigneeNames() As Boolean
    Property AllowStdRatesforStockItems() As Boolean
    ''' <summary>
    ''' BooksBeginningFrom, FinancialYearFrom and FinancialYearTo are three separate Date
    ''' properties, and this interface declares no ordering between them.
    ''' </summary>
    Property BooksBeginningFrom() As Date
    Property CalculateTaxOnCurrentSubTotal() As Boolean
    Property CompleteAcctgAllocationInOrderDelyNote() As Boolean
    Property CurrencySymbol() As String
    Property EnterPurchasesInInvoiceFormat() As Boolean
    Property FinancialYearFrom() As Date
    Property forNonTradingAcsAlso() As Boolean
    Property HonorExpiryDatesUsageForBathches() As Boolean
    Property ID() As Boolean
    Property IncomeExpenseStmtInsteadOfPL() As Boolean
    Property IntegrateAccountsAndInventory() As Boolean
    Property IsAccountsOn() As Boolean
    Property IsInventoryOn() As Boolean
    ''' <summary>
    ''' Tax and registration numbers such as ISSTNumber, ITNumber, LSTNumber and VATTinNumber are
    ''' plain Strings, with no format enforced by the interface.
    ''' </summary>
    Property ISSTNumber() As String
    Property ITNumber() As String
    Property LastVoucherEntryDate() As Date
    Property LSTNumber() As String
    Property MailingAddress() As String
    Property MailingName() As String
    Property MaintainBatchwiseDetails() As Boolean
    Property MaintainBillwiseDetails() As Boolean
    Property MaintainBudgetsandControls() As Boolean
    Property MaintainCostCentres() As Boolean
    Property MaintainMultipleGodowns() As Boolean
    Property MaintainStockCategories() As Boolean
    Property moreThanOneCostCategory() As Boolean
    Property Name() As String
    Property PreAllocateBillsForPaymentReceipt() As Boolean
    Property SeparateDiscountColumnOnInvoices() As Boolean
    Property SetExpiryDatesForBatches() As Boolean
    Property SetModifyOtherCompanyFeatures() As Boolean
    Property ShowBalancesAsOnVoucherDate() As Boolean
    Property ShowBatchwiseDetails() As Boolean
    Property ShowBillwiseDetails() As Boolean
    Property ShowCostCentreDetails() As Boolean
    Property ShowGodownwiseDetails() As Boolean
    Property ShowInventoryDetails() As Boolean
    Property ShowLedgerCurrentBalances() As Boolean
    Property ShowTableOfBillDetailsForSelection() As Boolean
    Property ShowTurnoverAchievedWithCustomer() As Boolean
    Property SkipDateFieldInCreateModeFasterEntry() As Boolean
    Property SpecifyDefaultLedgerAllocationForInvoicing() As Boolean
    Property SpecifyExportShippingDetails() As Boolean
    Property SpecifyMarksNosContainerNo() As Boolean
    Property SpecifyNoAndKindOfPackages() As Boolean
    Property TrackAdditionalCostsOfPurchase() As Boolean
    Property UID() As String
    Property UseAddlDescriptionsForItemName() As Boolean
    Property UseAddressesForGodowns() As Boolean
    Property UseAddressesForLedgerAccounts() As Boolean
    Property UseAlternateUintsForStockItems() As Boolean
    Property useAvancedParameters() As Boolean
    Property UseCommonLedgerAcForItemAllocation() As Boolean
    Property UseCrDrInsteadOfToByDuringEntry() As Boolean
    Property UseDebitCreditNotes() As Boolean
    Property UseDefaultsForBillAllocations() As Boolean
    Property UseDescriptionforStockItems() As Boolean
    Property UseDifferentActualBilledQty() As Boolean
    Property UseExciseFormat() As Boolean
    Property UseInvoiceModeForCreditNotes() As Boolean
    Property UseInvoiceModeForDebitNotes() As Boolean
    Property UsePartNumbersforStockItems() As Boolean
    Property UsePaymentReceiptAsContra() As Boolean
    Property UsePreDefinedCostCenterAllocationsDuringEntry() As Boolean
    Property UseRefNumberInStockJournal() As Boolean
    Property UseRejectionNotes() As Boolean
    Property UseRemarksForStockItems() As Boolean
    Property UseRevJournalsOptionalVouchers() As Boolean
    Property UseSecurityControl() As Boolean
    Property UseSingleEntryModeForPymtRcptContra() As Boolean
    Property UseTrackingNumbers() As Boolean
    Property WarnOnNegativeCashBalances() As Boolean
    Property WarnOnNegativeStockBalances() As Boolean
    Property IsTDSEnabled() As Boolean
    Property Email() As String
    Property City() As String
    Property Telephone() As String
    Property Pincode() As String
    Property Fax() As String
    ''' <summary>
    ''' The first group of excise strings: code, range, division and commissionerate, each with its
    ''' own name or address field where one is declared.
    ''' </summary>
    Property ExciseCode() As String
    Property ExciseRange() As String
    Property ExciseRangeAddress() As String
    Property ExciseRangeName() As String
    Property ExciseDivision() As String
    Property ExciseDivisionAddress() As String
    Property ExciseDivisionName() As String
    Property ExciseCommissionerate() As String
    ''' <summary>
    ''' Among all the Use* settings, this is the only one typed by an enum (eAccounttingTerminology)
    ''' rather than a Boolean.
    ''' </summary>
    Property UseAccounttingTerminology() As eAccounttingTerminology
    ''' <summary>
    ''' StateCode is the writable Integer. State beside it is a read-only String and can't be
    ''' assigned through this interface.
    ''' </summary>
    Property StateCode() As Integer
    ReadOnly Property State() As String
    Property UseIndianVAT() As Boolean
    Property AllowSelectionOfVAT_TAXClassDuringEntry() As Boolean
    Property WarnOnMismatchInVATRates() As Boolean
    Property VATApplicableFrom() As Date
    Property VATTinNumber() As String
    Property CalculateVATonMRP() As Boolean
    Property EnableServiceTax() As Boolean
    Property ActivateE1orE2Transaction() As Boolean
    Property IsTCSApplicable() As Boolean
    Property UseCostCentreForJobCosting() As Boolean
    Property ShowForexGainLossAsOnVoucherDate() As Boolean
    Property FinancialYearTo() As Date
    Property TrackSerialNumbers() As Boolean
    ''' <summary>
    ''' Country and, further down, BusinessType are enum-typed (eCountry, eBusinessType), so they
    ''' take one of those enums' values rather than free text.
    ''' </summary>
    Property Country() As eCountry
    Property ShowClosingQtyWithStockItem() As Boolean
    Property UseMultiplePriceLevels() As Boolean
    Property MaintainCommission() As Boolean
    ''' <summary>
    ''' EnableExcise, EnableExciseManufacturing and EnableManufacturing are independent Booleans,
    ''' and no dependency between them is declared here.
    ''' </summary>
    Property EnableExcise() As Boolean
    Property EnableFBT() As Boolean
    Property AllowSelectionOfFBTCategoryDuringEntry() As Boolean
    Property EnableProjectAccounting() As Boolean
    Property RestrictNegativeStockEntry() As Boolean
    Property BusinessType() As eBusinessType
    Property EnableExciseManufacturing() As Boolean
    ''' <summary>
    ''' A second group of excise strings, covering commissionerate code, registration, bank, branch,
    ''' state, signatory and PLA number, sits apart from the first group.
    ''' </summary>
    Property ExciseCommissionerateCode() As String
    Property ExciseCRegNo() As String
    Property ExciseBankName() As String
    Property ExciseBranch() As String
    Property ExciseBranchCode() As String
    Property ExciseState() As String
    Property ExciseAuthorisedSign() As String
    Property ExciseSignInitials() As String
    ''' <summary>
    ''' This is the only Decimal among the settings.
    ''' </summary>
    Property ExciseApplicableLimit() As Decimal
    Property ExcisePLANo() As String
    Property ExciseCommissionerateAddress() As String
    Property EnableManufacturing() As Boolean
    Property EnablePOS() As Boolean
    Property EnablePayRoll() As Boolean
    Property AllowModificationOfRateInProcessJournal() As Boolean
    Property UsePostDatedVouchers() As Boolean
    Property UseFiscalYear() As Boolean


    Property EnableLCManagement() As Boolean

#End Region

#Region "Methods"

#Region "Local"

    ''' <summary>
    ''' The single method of this interface; it takes no arguments and returns nothing.
    ''' </summary>
    Sub SetDeafults()

#End Region

#End Region

End Interface

''' <summary>
''' Because it is built on IGenericCollection, this list of IFiscalYear is also an IBindingList and
''' IDisposable and carries ParentVoucher and Parent.
''' </summary>
Public Interface IFiscalYearCollection
    Inherits BELMEVEL.IGenericCollection(Of IFiscalYear)

#Region "Methods"

#Region "Local"
    ''' <summary>
    ''' These three methods take no arguments, so they address the collection as a whole, while
    ''' IFiscalYear.Save works on one item.
    ''' </summary>
    Sub Load()

    ''' <summary>
    ''' Names no item, unlike the inherited Remove(item).
    ''' </summary>
    Sub Delete()

    Sub Save()

#End Region

#End Region

End Interface
