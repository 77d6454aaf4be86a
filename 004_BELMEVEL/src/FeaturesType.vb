''' <summary>
''' The company's feature switches and registration details (table Features), one property per
''' IFeaturesType member. LoadFeaturesDetails fills it and SaveFeaturesDetails writes it back.
''' </summary>
Public Class FeaturesType
    Implements IFeaturesType

    Private mState As String

    ''' <summary>
    ''' Each property is auto-implemented and its Implements clause names the IFeaturesType member
    ''' explicitly. A property here can therefore be renamed without breaking the interface mapping,
    ''' but the name after "IFeaturesType." must keep the interface's own spelling (e.g.
    ''' AcceptSupplementryDetails). Every Boolean switch starts False on a new instance until
    ''' something assigns it.
    ''' </summary>
    Public Property AcceptSupplementryDetails As Boolean Implements IFeaturesType.AcceptSupplementryDetails
    Public Property ActivateInterestCalculation As Boolean Implements IFeaturesType.ActivateInterestCalculation
    Public Property AddNotesForLedgerAccounts As Boolean Implements IFeaturesType.AddNotesForLedgerAccounts
    Public Property Allow0ValuedEntriesInVouchers As Boolean Implements IFeaturesType.Allow0ValuedEntriesInVouchers
    Public Property AllowAdvancedEntriesInAccountsMasters As Boolean Implements IFeaturesType.AllowAdvancedEntriesInAccountsMasters
    Public Property AllowAdvancedEntriesInInventoryMasters As Boolean Implements IFeaturesType.AllowAdvancedEntriesInInventoryMasters
    Public Property AllowAliasesAlongWithNames As Boolean Implements IFeaturesType.AllowAliasesAlongWithNames
    Public Property AllowCashAccountsInJournals As Boolean Implements IFeaturesType.AllowCashAccountsInJournals
    Public Property AllowComponentListDetailsBillOfMaterials As Boolean Implements IFeaturesType.AllowComponentListDetailsBillOfMaterials
    Public Property AllowExpencesFixedAssetsInPurchaseVouchers As Boolean Implements IFeaturesType.AllowExpencesFixedAssetsInPurchaseVouchers
    Public Property AllowIncomeAccountsInSalesVouchers As Boolean Implements IFeaturesType.AllowIncomeAccountsInSalesVouchers
    Public Property AllowInvoicing As Boolean Implements IFeaturesType.AllowInvoicing
    Public Property AllowModificationOfAllFieldsDuringEntry As Boolean Implements IFeaturesType.AllowModificationOfAllFieldsDuringEntry
    Public Property AllowMultiCurrency As Boolean Implements IFeaturesType.AllowMultiCurrency
    Public Property AllowPurchaseOrderProcessing As Boolean Implements IFeaturesType.AllowPurchaseOrderProcessing
    Public Property AllowSalesOrderProcessing As Boolean Implements IFeaturesType.AllowSalesOrderProcessing
    Public Property AllowSeparateBuyerAndConsigneeNames As Boolean Implements IFeaturesType.AllowSeparateBuyerAndConsigneeNames
    Public Property AllowStdRatesforStockItems As Boolean Implements IFeaturesType.AllowStdRatesforStockItems
    ''' <summary>
    ''' A Date property left unset holds Date.MinValue. DBMisc.ParamValue, which DataAccess.AddParam
    ''' also uses, turns that value into DBNull.Value, so an unset date passed as a parameter
    ''' through either class is stored as NULL rather than as a real date.
    ''' </summary>
    Public Property BooksBeginningFrom As Date Implements IFeaturesType.BooksBeginningFrom
    Public Property CalculateTaxOnCurrentSubTotal As Boolean Implements IFeaturesType.CalculateTaxOnCurrentSubTotal
    Public Property CompleteAcctgAllocationInOrderDelyNote As Boolean Implements IFeaturesType.CompleteAcctgAllocationInOrderDelyNote
    ''' <summary>
    ''' String properties start as Nothing, not "". Code that concatenates or compares them must
    ''' allow for Nothing. If a string is passed as a parameter through DBMisc or DataAccess,
    ''' ParamValue sends Nothing as NULL.
    ''' </summary>
    Public Property CurrencySymbol As String Implements IFeaturesType.CurrencySymbol
    Public Property EnterPurchasesInInvoiceFormat As Boolean Implements IFeaturesType.EnterPurchasesInInvoiceFormat
    ''' <summary>
    ''' FinancialYearFrom and FinancialYearTo are independent properties. Nothing in this class
    ''' checks that the year's end falls after its start or that BooksBeginningFrom lies between
    ''' them.
    ''' </summary>
    Public Property FinancialYearFrom As Date Implements IFeaturesType.FinancialYearFrom
    Public Property forNonTradingAcsAlso As Boolean Implements IFeaturesType.forNonTradingAcsAlso
    Public Property HonorExpiryDatesUsageForBathches As Boolean Implements IFeaturesType.HonorExpiryDatesUsageForBathches
    Public Property ID As Boolean Implements IFeaturesType.ID
    Public Property IncomeExpenseStmtInsteadOfPL As Boolean Implements IFeaturesType.IncomeExpenseStmtInsteadOfPL
    Public Property IntegrateAccountsAndInventory As Boolean Implements IFeaturesType.IntegrateAccountsAndInventory
    Public Property IsAccountsOn As Boolean Implements IFeaturesType.IsAccountsOn
    Public Property IsInventoryOn As Boolean Implements IFeaturesType.IsInventoryOn
    Public Property ISSTNumber As String Implements IFeaturesType.ISSTNumber
    Public Property ITNumber As String Implements IFeaturesType.ITNumber
    ''' <summary>
    ''' Like the other dates, this holds Date.MinValue until assigned. If it goes through
    ''' ParamValue, that value is written as NULL.
    ''' </summary>
    Public Property LastVoucherEntryDate As Date Implements IFeaturesType.LastVoucherEntryDate
    Public Property LSTNumber As String Implements IFeaturesType.LSTNumber
    Public Property MailingAddress As String Implements IFeaturesType.MailingAddress
    Public Property MailingName As String Implements IFeaturesType.MailingName
    Public Property MaintainBatchwiseDetails As Boolean Implements IFeaturesType.MaintainBatchwiseDetails
    Public Property MaintainBillwiseDetails As Boolean Implements IFeaturesType.MaintainBillwiseDetails
    Public Property MaintainBudgetsandControls As Boolean Implements IFeaturesType.MaintainBudgetsandControls
    Public Property MaintainCostCentres As Boolean Implements IFeaturesType.MaintainCostCentres
    Public Property MaintainMultipleGodowns As Boolean Implements IFeaturesType.MaintainMultipleGodowns
    Public Property MaintainStockCategories As Boolean Implements IFeaturesType.MaintainStockCategories
    Public Property moreThanOneCostCategory As Boolean Implements IFeaturesType.moreThanOneCostCategory
    Public Property Name As String Implements IFeaturesType.Name
    Public Property PreAllocateBillsForPaymentReceipt As Boolean Implements IFeaturesType.PreAllocateBillsForPaymentReceipt
    Public Property SeparateDiscountColumnOnInvoices As Boolean Implements IFeaturesType.SeparateDiscountColumnOnInvoices
    Public Property SetExpiryDatesForBatches As Boolean Implements IFeaturesType.SetExpiryDatesForBatches
    Public Property SetModifyOtherCompanyFeatures As Boolean Implements IFeaturesType.SetModifyOtherCompanyFeatures
    Public Property ShowBalancesAsOnVoucherDate As Boolean Implements IFeaturesType.ShowBalancesAsOnVoucherDate
    Public Property ShowBatchwiseDetails As Boolean Implements IFeaturesType.ShowBatchwiseDetails
    Public Property ShowBillwiseDetails As Boolean Implements IFeaturesType.ShowBillwiseDetails
    Public Property ShowCostCentreDetails As Boolean Implements IFeaturesType.ShowCostCentreDetails
    Public Property ShowGodownwiseDetails As Boolean Implements IFeaturesType.ShowGodownwiseDetails
    Public Property ShowInventoryDetails As Boolean Implements IFeaturesType.ShowInventoryDetails
    Public Property ShowLedgerCurrentBalances As Boolean Implements IFeaturesType.ShowLedgerCurrentBalances
    Public Property ShowTableOfBillDetailsForSelection As Boolean Implements IFeaturesType.ShowTableOfBillDetailsForSelection
    Public Property ShowTurnoverAchievedWithCustomer As Boolean Implements IFeaturesType.ShowTurnoverAchievedWithCustomer
    Public Property SkipDateFieldInCreateModeFasterEntry As Boolean Implements IFeaturesType.SkipDateFieldInCreateModeFasterEntry
    Public Property SpecifyDefaultLedgerAllocationForInvoicing As Boolean Implements IFeaturesType.SpecifyDefaultLedgerAllocationForInvoicing
    Public Property SpecifyExportShippingDetails As Boolean Implements IFeaturesType.SpecifyExportShippingDetails
    Public Property SpecifyMarksNosContainerNo As Boolean Implements IFeaturesType.SpecifyMarksNosContainerNo
    Public Property SpecifyNoAndKindOfPackages As Boolean Implements IFeaturesType.SpecifyNoAndKindOfPackages
    Public Property TrackAdditionalCostsOfPurchase As Boolean Implements IFeaturesType.TrackAdditionalCostsOfPurchase
    Public Property UID As String Implements IFeaturesType.UID
    Public Property UseAddlDescriptionsForItemName As Boolean Implements IFeaturesType.UseAddlDescriptionsForItemName
    Public Property UseAddressesForGodowns As Boolean Implements IFeaturesType.UseAddressesForGodowns
    Public Property UseAddressesForLedgerAccounts As Boolean Implements IFeaturesType.UseAddressesForLedgerAccounts
    Public Property UseAlternateUintsForStockItems As Boolean Implements IFeaturesType.UseAlternateUintsForStockItems
    Public Property useAvancedParameters As Boolean Implements IFeaturesType.useAvancedParameters
    Public Property UseCommonLedgerAcForItemAllocation As Boolean Implements IFeaturesType.UseCommonLedgerAcForItemAllocation
    Public Property UseCrDrInsteadOfToByDuringEntry As Boolean Implements IFeaturesType.UseCrDrInsteadOfToByDuringEntry
    Public Property UseDebitCreditNotes As Boolean Implements IFeaturesType.UseDebitCreditNotes
    Public Property UseDefaultsForBillAllocations As Boolean Implements IFeaturesType.UseDefaultsForBillAllocations
    Public Property UseDescriptionforStockItems As Boolean Implements IFeaturesType.UseDescriptionforStockItems
    Public Property UseDifferentActualBilledQty As Boolean Implements IFeaturesType.UseDifferentActualBilledQty
    Public Property UseExciseFormat As Boolean Implements IFeaturesType.UseExciseFormat
    Public Property UseInvoiceModeForCreditNotes As Boolean Implements IFeaturesType.UseInvoiceModeForCreditNotes
    Public Property UseInvoiceModeForDebitNotes As Boolean Implements IFeaturesType.UseInvoiceModeForDebitNotes
    Public Property UsePartNumbersforStockItems As Boolean Implements IFeaturesType.UsePartNumbersforStockItems
    Public Property UsePaymentReceiptAsContra As Boolean Implements IFeaturesType.UsePaymentReceiptAsContra
    Public Property UsePreDefinedCostCenterAllocationsDuringEntry As Boolean Implements IFeaturesType.UsePreDefinedCostCenterAllocationsDuringEntry
    Public Property UseRefNumberInStockJournal As Boolean Implements IFeaturesType.UseRefNumberInStockJournal
    Public Property UseRejectionNotes As Boolean Implements IFeaturesType.UseRejectionNotes
    Public Property UseRemarksForStockItems As Boolean Implements IFeaturesType.UseRemarksForStockItems
    Public Property UseRevJournalsOptionalVouchers As Boolean Implements IFeaturesType.UseRevJournalsOptionalVouchers
    Public Property UseSecurityControl As Boolean Implements IFeaturesType.UseSecurityControl
    Public Property UseSingleEntryModeForPymtRcptContra As Boolean Implements IFeaturesType.UseSingleEntryModeForPymtRcptContra
    Public Property UseTrackingNumbers As Boolean Implements IFeaturesType.UseTrackingNumbers
    Public Property WarnOnNegativeCashBalances As Boolean Implements IFeaturesType.WarnOnNegativeCashBalances
    Public Property WarnOnNegativeStockBalances As Boolean Implements IFeaturesType.WarnOnNegativeStockBalances
    Public Property IsTDSEnabled As Boolean Implements IFeaturesType.IsTDSEnabled
    ''' <summary>
    ''' The contact strings (Email, City, Telephone, Pincode, Fax) are plain text with no format
    ''' checks in this class.
    ''' </summary>
    Public Property Email As String Implements IFeaturesType.Email
    Public Property City As String Implements IFeaturesType.City
    Public Property Telephone As String Implements IFeaturesType.Telephone
    Public Property Pincode As String Implements IFeaturesType.Pincode
    Public Property Fax As String Implements IFeaturesType.Fax
    ''' <summary>
    ''' The excise registration strings are independent of EnableExcise and
    ''' EnableExciseManufacturing. They keep whatever was assigned even when those switches are
    ''' False.
    ''' </summary>
    Public Property ExciseCode As String Implements IFeaturesType.ExciseCode
    Public Property ExciseRange As String Implements IFeaturesType.ExciseRange
    Public Property ExciseRangeAddress As String Implements IFeaturesType.ExciseRangeAddress
    Public Property ExciseRangeName As String Implements IFeaturesType.ExciseRangeName
    Public Property ExciseDivision As String Implements IFeaturesType.ExciseDivision
    Public Property ExciseDivisionAddress As String Implements IFeaturesType.ExciseDivisionAddress
    Public Property ExciseDivisionName As String Implements IFeaturesType.ExciseDivisionName
    Public Property ExciseCommissionerate As String Implements IFeaturesType.ExciseCommissionerate
    ''' <summary>
    ''' An enum-typed property starts at the underlying value 0 of its enum until assigned. The same
    ''' holds for Country and BusinessType.
    ''' </summary>
    Public Property UseAccounttingTerminology As eAccounttingTerminology Implements IFeaturesType.UseAccounttingTerminology
    ''' <summary>
    ''' The Integer state code starts at 0 on a new instance.
    ''' </summary>
    Public Property StateCode As Integer Implements IFeaturesType.StateCode
    Public Property UseIndianVAT As Boolean Implements IFeaturesType.UseIndianVAT
    Public Property AllowSelectionOfVAT_TAXClassDuringEntry As Boolean Implements IFeaturesType.AllowSelectionOfVAT_TAXClassDuringEntry
    Public Property WarnOnMismatchInVATRates As Boolean Implements IFeaturesType.WarnOnMismatchInVATRates
    ''' <summary>
    ''' VATApplicableFrom starts at Date.MinValue like the other dates. Passed through ParamValue,
    ''' it goes as NULL while unset.
    ''' </summary>
    Public Property VATApplicableFrom As Date Implements IFeaturesType.VATApplicableFrom
    Public Property VATTinNumber As String Implements IFeaturesType.VATTinNumber
    ''' <summary>The VAT TIN under the composition scheme (the setup assistant's "VAT TIN (composition)").</summary>
    Public Property VATTinComposition As String
    Public Property CalculateVATonMRP As Boolean Implements IFeaturesType.CalculateVATonMRP
    Public Property EnableServiceTax As Boolean Implements IFeaturesType.EnableServiceTax
    Public Property ActivateE1orE2Transaction As Boolean Implements IFeaturesType.ActivateE1orE2Transaction
    Public Property IsTCSApplicable As Boolean Implements IFeaturesType.IsTCSApplicable
    Public Property UseCostCentreForJobCosting As Boolean Implements IFeaturesType.UseCostCentreForJobCosting
    Public Property ShowForexGainLossAsOnVoucherDate As Boolean Implements IFeaturesType.ShowForexGainLossAsOnVoucherDate
    ''' <summary>
    ''' FinancialYearTo sits apart from FinancialYearFrom but follows the same Date rules:
    ''' Date.MinValue when unset, NULL through ParamValue.
    ''' </summary>
    Public Property FinancialYearTo As Date Implements IFeaturesType.FinancialYearTo
    Public Property TrackSerialNumbers As Boolean Implements IFeaturesType.TrackSerialNumbers
    Public Property Country As eCountry Implements IFeaturesType.Country
    Public Property ShowClosingQtyWithStockItem As Boolean Implements IFeaturesType.ShowClosingQtyWithStockItem
    Public Property UseMultiplePriceLevels As Boolean Implements IFeaturesType.UseMultiplePriceLevels
    Public Property MaintainCommission As Boolean Implements IFeaturesType.MaintainCommission
    Public Property EnableExcise As Boolean Implements IFeaturesType.EnableExcise
    Public Property EnableFBT As Boolean Implements IFeaturesType.EnableFBT
    Public Property AllowSelectionOfFBTCategoryDuringEntry As Boolean Implements IFeaturesType.AllowSelectionOfFBTCategoryDuringEntry
    Public Property EnableProjectAccounting As Boolean Implements IFeaturesType.EnableProjectAccounting
    Public Property RestrictNegativeStockEntry As Boolean Implements IFeaturesType.RestrictNegativeStockEntry
    Public Property BusinessType As eBusinessType Implements IFeaturesType.BusinessType
    Public Property EnableExciseManufacturing As Boolean Implements IFeaturesType.EnableExciseManufacturing
    Public Property ExciseCommissionerateCode As String Implements IFeaturesType.ExciseCommissionerateCode
    Public Property ExciseCRegNo As String Implements IFeaturesType.ExciseCRegNo
    Public Property ExciseBankName As String Implements IFeaturesType.ExciseBankName
    Public Property ExciseBranch As String Implements IFeaturesType.ExciseBranch
    Public Property ExciseBranchCode As String Implements IFeaturesType.ExciseBranchCode
    Public Property ExciseState As String Implements IFeaturesType.ExciseState
    Public Property ExciseAuthorisedSign As String Implements IFeaturesType.ExciseAuthorisedSign
    Public Property ExciseSignInitials As String Implements IFeaturesType.ExciseSignInitials
    ''' <summary>
    ''' The Decimal limit starts at 0 when nothing has been assigned.
    ''' </summary>
    Public Property ExciseApplicableLimit As Decimal Implements IFeaturesType.ExciseApplicableLimit
    Public Property ExcisePLANo As String Implements IFeaturesType.ExcisePLANo
    Public Property ExciseCommissionerateAddress As String Implements IFeaturesType.ExciseCommissionerateAddress
    Public Property EnableManufacturing As Boolean Implements IFeaturesType.EnableManufacturing
    Public Property EnablePOS As Boolean Implements IFeaturesType.EnablePOS
    Public Property EnablePayRoll As Boolean Implements IFeaturesType.EnablePayRoll
    Public Property AllowModificationOfRateInProcessJournal As Boolean Implements IFeaturesType.AllowModificationOfRateInProcessJournal
    Public Property UsePostDatedVouchers As Boolean Implements IFeaturesType.UsePostDatedVouchers
    Public Property UseFiscalYear As Boolean Implements IFeaturesType.UseFiscalYear
    Public Property EnableLCManagement As Boolean Implements IFeaturesType.EnableLCManagement

    ''' <summary>
    ''' State is the only member here without a setter. Its value comes only from mState, so code
    ''' outside the class can read it through the interface but cannot change it.
    ''' </summary>
    Public ReadOnly Property State() As String Implements IFeaturesType.State
        Get
            Return mState
        End Get
    End Property

    Public Sub SetDeafults() Implements IFeaturesType.SetDeafults
    End Sub

End Class
