''' <summary>
''' Creates dialog windows from the contract they implement, not from a named class. Each Get
''' function passes one interface type to GetWindow. GetWindow searches this assembly for a class
''' that implements that interface, creates a new instance of it and returns it typed as the
''' interface. Nothing is cached, so every call searches again and returns a separate window. All
''' seven excise-related getters ask for IExciseDetails, so they find the same class. The file also
''' declares ParamBillwiseDetails and ParamDescription, which are field-only parameter holders for
''' two of these dialogs.
''' </summary>
Public Class ChildWindowFactory
    ''' <summary>
    ''' The result is whatever GetWindow finds for the interface, or Nothing when no class matches,
    ''' so callers should check for Nothing before using the window.
    ''' </summary>
    Public Shared Function GetPOSPaymentOptionWindow() As IPOSPayment
        Return GetWindow(GetType(IPOSPayment))
    End Function

    Public Shared Function GetCostAllocationWindow() As ICostAllocation
        Return GetWindow(GetType(ICostAllocation))
    End Function
    Public Shared Function GetAccountingDetailsWindow() As IAccountingDetails
        Return GetWindow(GetType(IAccountingDetails))
    End Function
    Public Shared Function GetSerialNumberWindow() As ISerialNumber
        Return GetWindow(GetType(ISerialNumber))
    End Function
    Public Shared Function GetCommissionItemWiseWindow() As ICommissionItemWise
        Return GetWindow(GetType(ICommissionItemWise))
    End Function
    Public Shared Function GetAdditionalCostWindow() As IAdditionalCost
        Return GetWindow(GetType(IAdditionalCost))
    End Function
    Public Shared Function GetInterestDetailsWindow() As IInterestDetails
        Return GetWindow(GetType(IInterestDetails))
    End Function

    Public Shared Function GetFBTCategoryWindow() As IFBTCategory
        Return GetWindow(GetType(IFBTCategory))
    End Function
    Public Shared Function GetFBTDetailsWindow() As IFBTDetails
        Return GetWindow(GetType(IFBTDetails))
    End Function
    Public Shared Function GetVatTaxClassWindow() As IVatTaxClass
        Return GetWindow(GetType(IVatTaxClass))
    End Function

    Public Shared Function GetUnitWindow() As IUnits
        Return GetWindow(GetType(IUnits))
    End Function
    Public Shared Function GetServiceTaxClassWindow() As IServiceTaxClass
        Return GetWindow(GetType(IServiceTaxClass))
    End Function
    Public Shared Function GetServiceTaxTypeOfPayment() As ITypeOfTaxPayment
        Return GetWindow(GetType(ITypeOfTaxPayment))
    End Function
    Public Shared Function GetServiceTaxPaymentPeriodForm() As IServiceTaxPaymentPeriod
        Return GetWindow(GetType(IServiceTaxPaymentPeriod))
    End Function

    Public Shared Function GetTCSDetailsWindow() As ITCSDetails
        Return GetWindow(GetType(ITCSDetails))
    End Function
    Public Shared Function GetTCSTaxDetailsWindow() As ITCSTaxDetails
        Return GetWindow(GetType(ITCSTaxDetails))
    End Function
    Public Shared Function GetTDSDetailsWindow() As ITDSDetails
        Return GetWindow(GetType(ITDSDetails))
    End Function
    Public Shared Function GetTDSDetailsForPaymentWindow() As ITDSDetailsForPayment
        Return GetWindow(GetType(ITDSDetailsForPayment))
    End Function
    Public Shared Function GetServiceTaxBillWiseWindow() As IServiceTaxBillWise
        Return GetWindow(GetType(IServiceTaxBillWise))
    End Function

    Public Shared Function GetServiceTaxDetailsWindow() As IServiceTaxDetails
        Return GetWindow(GetType(IServiceTaxDetails))
    End Function

    Public Shared Function GetDescriptionWindow() As IDescription
        Return GetWindow(GetType(IDescription))
    End Function

    Public Shared Function GetPartyDetailsWindow() As IPartyDetails
        Return GetWindow(GetType(IPartyDetails))
    End Function
    Public Shared Function GetInventoryAllocationWindow() As IInventoryAllocation
        Return GetWindow(GetType(IInventoryAllocation))
    End Function
    Public Shared Function GetItemAllocationWindow() As IItemAllocation
        Return GetWindow(GetType(IItemAllocation))
    End Function

    Public Shared Function GetPOSAddressWindow() As IPOSAddress
        Return GetWindow(GetType(IPOSAddress))
    End Function
    Public Shared Function GetBillWiseDetailsWindow() As IBillWise
        Return GetWindow(GetType(IBillWise))
    End Function

    Public Shared Function GetInterestForBillWiseBreakupWindow() As IInterestForBillWiseBreakup
        Return GetWindow(GetType(IInterestForBillWiseBreakup))
    End Function

    ''' <summary>
    ''' This getter and the six that follow all pass IExciseDetails, so they return instances of the
    ''' same class; any difference between purchase, sales, manufacturer, supplier, debit-note and
    ''' credit-note use must come from how the caller sets up that instance.
    ''' </summary>
    Public Shared Function GetExciseTradingDetailsForPurchaseWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetExciseManufacturingDetailsForPurchaseWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetExciseManufacturingDetailsForSalesWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetManufacturerDetailsWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetSupplierDetailsWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetExciseDetailsForDebitNoteWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetExciseDetailsForCreditNoteWindow() As IExciseDetails
        Return GetWindow(GetType(IExciseDetails))
    End Function

    Public Shared Function GetNatureOfPurchaseWindow() As INatureOfPurchase
        Return GetWindow(GetType(INatureOfPurchase))
    End Function

    'BatchDetails Created on 29/12/2010
    Public Shared Function GetBatchDetailsWindow() As IBatchDetails
        Return GetWindow(GetType(IBatchDetails))
    End Function

    Public Shared Function GetCurrencyWindow() As ICurrencyDetails
        Return GetWindow(GetType(ICurrencyDetails))
    End Function

    Public Shared Function GetSubstitueItemsWindow() As ISubstituteItems
        Return GetWindow(GetType(ISubstituteItems))
    End Function

    Public Shared Function GetRecallObjectWindow() As IRecallObject
        Return GetWindow(GetType(IRecallObject))
    End Function

    Public Shared Function GetRecurrEntryWindow() As IRecurrEntry
        Return GetWindow(GetType(IRecurrEntry))
    End Function

    'Added to link the item attributes module
    Public Shared Function GetItemAttributesWindow() As IItemAttributesEntry
        Return GetWindow(GetType(IItemAttributesEntry))
    End Function

    Public Shared Function GetTDSForCommissionJournalWindow() As ITDSForCommissionJournal
        Return GetWindow(GetType(ITDSForCommissionJournal))
    End Function



    ''' <summary>
    ''' The sub-entry window for a dialog contract: a new instance of the window class of this
    ''' assembly that implements it (Nothing while no window implements the contract).
    ''' </summary>
    Public Shared Function GetWindow(ByVal windowInterface As Type) As Object
        ' Only this class's own assembly is searched. If two classes implement the same interface,
        ' which one is created depends on the order GetTypes returns them.
        For Each t As Type In GetType(ChildWindowFactory).Assembly.GetTypes()
            ' Interfaces and abstract classes are skipped because they can't be created.
            ' IsAssignableFrom accepts classes that implement the interface directly or through a
            ' base class. The parameterless-constructor check keeps Activator.CreateInstance from
            ' throwing on classes that need arguments.
            If t.IsClass AndAlso Not t.IsAbstract AndAlso windowInterface.IsAssignableFrom(t) AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                ' The first qualifying class ends the search, and a new object is built on every
                ' call.
                Return Activator.CreateInstance(t)
            End If
        Next
        ' Reached only when nothing qualifies, so the typed getters pass Nothing on to their
        ' callers.
        Return Nothing
    End Function
End Class

''' <summary>
''' Parameters for the bill-wise details window. It has public fields and no constructor, so
''' anything the caller leaves unset keeps its type default: False, 0, or Nothing for the table,
''' string and DRADEREL objects.
''' </summary>
Public Class ParamBillwiseDetails
    Public bIsCredit As Boolean
    Public IsForexClass As Boolean
    Public BillWisedt As DataTable
    Public ServiceTaxID As Integer
    Public dAmountToAllocate As Decimal
    Public sVoucherIDList As String
    Public AA As DRADEREL.AccountingAllocation
    Public Voucher As DRADEREL.Voucher
    Public UseSingleEntryModeForPymtRcptContra As Boolean
End Class

''' <summary>
''' Like ParamBillwiseDetails, this holds only public fields and has no constructor, so the flags
''' start False and IA and Invoice start as Nothing until the caller assigns them.
''' </summary>
Public Class ParamDescription
    Public CanShowItemForm As Boolean
    Public bQuitUnConditionally As Boolean          ' to show message box
    Public IA As DRADEREL.InventoryAllocation
    Public Invoice As DRADEREL.InvoiceVoucher
    ''' <summary>Ledger summary mode: the description is a party address shown in 40-character lines of one column.</summary>
    Public LedgerSummaryMode As Boolean
End Class
