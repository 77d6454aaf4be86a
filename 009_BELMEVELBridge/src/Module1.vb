' Holds the shared data model and state for the bridge: value-type structures that mirror nested
' records (ledger lines with bill allocations, stock lines with batches, price levels with rate
' bands, budgets with details, voucher classes with ledger and group lists), plus module-wide
' ADODB recordsets, Hashtables, an MSXML DOM and Integer ids. Because a Module is a single shared
' instance, every Friend field is one copy that any code in the assembly reads and writes.
' Routines named Store* take a string parameter array together with ByRef arrays and flags, while
' Save* routines take filled arrays or a Scripting.Dictionary together with an owning id. Two
' existing comments set an order: CalculateCostCenterDetails right after a stock item object is
' created, and SaveDefaultLedgerForStockItem after stock items are saved.
Imports ADODB

Module Module1


#Region "Constants"

    Private Const iConstErrorRecordID As Integer = -999

    ''' <summary>
    ''' Three distinct Short codes, 1, 2 and 3; being Friend, any code in the assembly can compare
    ''' against them.
    ''' </summary>
    Friend Const BUTTON_BACK As Short = 1
    Friend Const BUTTON_NEXT As Short = 2
    Friend Const BUTTON_CANCEL As Short = 3


#End Region

#Region "Implementing structures"


    'Structure Definations
    'Category Allocation Info structure
    Friend Structure CategoryInfo
        ''' <summary>
        ''' Dim inside a Structure declares Public fields. tCostCentre is Nothing until the holder
        ''' ReDims it, and copying a CategoryInfo copies only the array reference, so both copies
        ''' then share the same CostCentreInfo elements.
        ''' </summary>
        Dim iLedgerId As Decimal
        Dim sCategoryName As String
        Dim tCostCentre() As CostCentreInfo
    End Structure

    'Cost Centre Info
    Friend Structure CostCentreInfo
        ''' <summary>
        ''' Decimal keeps exact base-10 amounts: 0.1 + 0.2 gives exactly 0.3 here, where a Double
        ''' would not.
        ''' </summary>
        Dim sCostCentreName As String
        Dim cAmount As Decimal
    End Structure

    'Bill Allocation Info
    Friend Structure BillAllocInfo

        ''' <summary>
        ''' Bill date and credit period stay as text, so any conversion happens where they are
        ''' consumed; Save2BillAlloc takes an array of these, and LedgerInfo nests them in
        ''' tBillAlloc.
        ''' </summary>
        Dim sBilltype As String
        Dim sBillName As String
        Dim sBillDate As String
        Dim sBillCreditPeriod As String
        Dim cAmount As Decimal

    End Structure

    'Ledger Info
    Friend Structure LedgerInfo

        ''' <summary>
        ''' Each ledger line owns its own BillAllocInfo array. Like every array field in these
        ''' structures it starts as Nothing, so code that reads tBillAlloc must check for Nothing
        ''' before calling UBound, which throws on Nothing.
        ''' </summary>
        Dim sLedgerName As String
        Dim bIsDeemedPositive As Boolean
        Dim cAmount As Decimal
        Dim tBillAlloc() As BillAllocInfo

    End Structure

    'Inventry Info
    Friend Structure InventoryAllocationInfo

        ''' <summary>
        ''' Each stock line nests its batches in tBatchAlloc. siDiscount is a Single, about seven
        ''' significant digits, so it holds less precision than the Decimal cAmount.
        ''' </summary>
        Dim lLedgerId As Integer
        Dim bIsDeemedPositive As Boolean
        Dim sStockItemName As String
        Dim tBatchAlloc() As BatchAllocationsList
        Dim sActualQty As String
        Dim sBilledQty As String
        Dim sRate As String
        Dim siDiscount As Single
        Dim cAmount As Decimal

    End Structure

    'BatchAlloc
    Friend Structure BatchAllocationsList

        ''' <summary>
        ''' StoreUSI, ClearUSIArray and SaveBatchAllocation all take arrays of this structure. The
        ''' opening, order, expiry and tracking fields are kept as text.
        ''' </summary>
        Dim lInventoryId As Integer
        Dim sBatchName As String
        Dim sOrderNumber As String
        Dim sOrderDueDate As String
        Dim sGodownName As String
        Dim sExpiryPeriod As String
        Dim sMfdOn As String
        Dim sOpeningBalance As String
        Dim sOpeningValue As String
        Dim sOpeningRate As String
        Dim sTrackingNumber As String
        ''' <summary>
        ''' These three fields are Double. InventoryAllocationInfo keeps quantities and rate as
        ''' String, so moving values between the two structures needs parsing.
        ''' </summary>
        Dim dActualQty As Double
        Dim dBilledQty As Double
        Dim dBatchRate As Double
        Dim siDiscount As Single
        Dim cAmount As Decimal
        Dim cAddlAmount As Decimal

    End Structure

    'SubDetails Structure
    Friend Structure SubDetails

        ''' <summary>
        ''' One structure serves several lists: SaveToBillAllocation, SaveToTaxBillAllocation,
        ''' SaveToExciseAllocation, both SaveToExciseDutyAllocation overloads, SaveInterestDetails
        ''' and StoreULE all take arrays of it. Any field a caller leaves unset keeps its default,
        ''' which is Nothing for String, 0 for numbers and False for Boolean.
        ''' </summary>
        Dim sType As String
        Dim sName As String
        Dim sBillDate As String
        Dim sBillCreditPeriod As String
        Dim cAmount As Decimal
        Dim bIsAdvance As Boolean
        Dim dOpeningBalance As Double
        Dim sOpeningBalanceString As String
        Dim iRoundType As Decimal
        Dim dRoundLimit As Double
        Dim dInterestRate As Double
        Dim iInterestStyle As Decimal
        Dim sInterestApplOn As String
        Dim iInterestApplFrom As String
        Dim sInterestFromDate As String
        Dim sInterestToDate As String
        Dim iInterestFromType As Decimal
        Dim iInterestBalanceType As Decimal
        Dim iBillNo As Decimal

    End Structure

    'Conversion Rate
    Friend Structure ConversionRate

        ''' <summary>
        ''' GetAmountFromString, DivideAmtAndSymbol and GetConvertedRate take this ByRef, so the
        ''' values they write land in the caller's variable. SaveMultiCurrencyData takes it ByVal
        ''' and receives a copy, so its changes do not reach the caller.
        ''' </summary>
        Dim UnitID As Integer
        Dim UserCurID As Integer
        Dim UserAmount As Double
        Dim BaseCurID As Integer
        Dim BaseAmount As Double
        Dim ConversionFactor As Double
        Dim CurrencyOneAmount As Decimal
        Dim CurrencyTwoAmount As Decimal

    End Structure

    'Units Seperation
    Friend Structure UnitData

        ''' <summary>
        ''' GetQtyAndUnitID and GetQtyAndUnitIDNew receive an array of these ByRef, so they can
        ''' resize it and the caller sees the new length.
        ''' </summary>
        Dim Quantity As Double
        Dim UnitID As Integer

    End Structure

    ''' <summary>
    ''' Friend and shared across the assembly; it is False until some code sets it.
    ''' </summary>
    Friend bCategoryClassFound As Boolean
    ''' <summary>
    ''' These private fields start at their type defaults: False for the Booleans, and for the Date
    ''' fields the minimum Date value until they are assigned.
    ''' </summary>
    Private bPreSufListStarted As Boolean 'Used to store whether PreSufList is fetched from table or not
    Private dVouchersDate As Date  'Used to store date value of the voucher that was imported last time '
    Private dApplicableUpToDate As Date 'Used to store date value upto which all pre/suf list is stored
    ''' <summary>
    ''' A single module-wide flag, kept separate from the per-class bUseForGainLoss field in
    ''' VoucherClassList.
    ''' </summary>
    Private UseForGainLoss As Boolean

#End Region

#Region "Added for Item Save"

    ''' <summary>
    ''' StoreUVT and StorePreSufList take arrays of this structure. dDate is a real Date, while most
    ''' other structures here keep dates as String.
    ''' </summary>
    Friend Structure tPreSufList
        Dim sType As String
        Dim dDate As Date
        Dim sValue As String
        Dim sRestartFrom As String
    End Structure


    ''' <summary>
    ''' Every field is text; SaveStockItemValueList, StoreUSI and ClearUSIArray take arrays of
    ''' these.
    ''' </summary>
    Friend Structure tValList
        Dim sValType As String
        Dim sDate As String
        Dim sRate As String
        Dim sUnit As String
    End Structure

    ''' <summary>
    ''' One price level with its date, nesting its rate bands. SavePriceList receives the array
    ''' ByVal, which copies only the reference: element edits inside it reach the caller, but a
    ''' ReDim does not.
    ''' </summary>
    Friend Structure PriceList
        Dim sPriceLevel As String
        Dim sDate As String
        Dim tPriceListDetails() As PriceListDetails

    End Structure

    ''' <summary>
    ''' Each band is held as text bounds with a text rate plus a numeric discount;
    ''' SavePriceListDetails takes the array ByRef.
    ''' </summary>
    Friend Structure PriceListDetails

        Dim sStartingFrom As String
        Dim sEndingAt As String
        Dim sRate As String
        Dim dDiscount As Double

    End Structure

    ''' <summary>
    ''' The Byte fields hold 0 to 255 only, so assigning a larger value throws OverflowException.
    ''' StoreUSI takes a single ReOrder ByRef and can fill it in place.
    ''' </summary>
    Friend Structure ReOrder
        Dim sReorderBase As String
        Dim iReOrderPeriodLength As Decimal
        Dim byReOrderPeriod As Byte
        Dim bReOrderAsHigher As Boolean
        Dim byReOrderRoundType As Byte
        Dim dReOrderRoundLimit As Double
        Dim sMinimumOrderBase As String
        Dim iMinOrderPeriodLength As Decimal
        Dim byMinOrderPeriod As Byte
        Dim byMinOrderRoundType As Byte
        Dim dMinOrderRoundLimit As Double
    End Structure

    ''' <summary>
    ''' StoreUSI, ClearUSIArray and SaveDefaultLedgerForStockItem all take arrays of this structure.
    ''' </summary>
    Friend Structure SalesPurchaseList
        Dim sType As String
        Dim sName As String
        Dim dClassRate As Double
        Dim byRoundType As Byte
        Dim dRoundLimit As Double
        Dim bLedgerFromItem As Boolean
        Dim bRemoveZeroEntries As Boolean
    End Structure

    ''' <summary>
    ''' Held as text; StoreUSI, ClearUSIArray and SaveComponentList take arrays of these.
    ''' </summary>
    Friend Structure ComponentList
        Dim sStockItemName As String
        Dim sGodownName As String
        Dim sActualQty As String
    End Structure

#End Region

#Region " Enumerations and Structures "


    ''' <summary>
    ''' Each budget period nests its own BudgetDetails array; StoreUBU and StoreBudgetPeriod take
    ''' arrays of these.
    ''' </summary>
    Friend Structure BudgetInfo
        Dim sStartingFrom As String
        Dim sEndingAt As String
        Dim aBudgetDetails() As BudgetDetails

    End Structure
    ''' <summary>
    ''' Decimal counter shared across the assembly, starting at 0.
    ''' </summary>
    Friend lLegderEntriesCount As Decimal

    ''' <summary>
    ''' The private StoreBudgetDetails takes arrays of these, along with a ByRef period id.
    ''' </summary>
    Friend Structure BudgetDetails
        Dim sType As String
        Dim sName As String
        Dim sBudgetCostCentre As String
        Dim dAmount As Double
        Dim dOutwardValue As Double
        Dim dInwardValue As Double
        Dim bIsTransaction As Boolean
    End Structure

    ''' <summary>
    ''' StoreUBU and StoreScenarioDetails take arrays of these.
    ''' </summary>
    Friend Structure ScenarioDetails
        Dim sType As String
        Dim sName As String

    End Structure

    ''' <summary>
    ''' Each class nests two independent arrays. SaveToVoucherClassLedgerList and
    ''' SaveToVoucherClassGroupsList receive the whole VoucherClassList array plus a ByRef
    ''' iCurrentRow, rather than a single element.
    ''' </summary>
    Friend Structure VoucherClassList
        Dim sClassName As String
        Dim bUseForCompound As Boolean
        Dim bUseForGainLoss As Boolean
        Dim LedgerList() As VoucherLedgerList
        Dim GroupList() As VoucherGroupList
    End Structure

    ''' <summary>
    ''' The rate is a Double, while the round type and calculation type stay as text.
    ''' </summary>
    Friend Structure VoucherLedgerList
        Dim sLedgerName As String
        Dim bIsPercentSign As Boolean
        Dim dClassRate As Double
        Dim sRoundType As String
        Dim dRoundLimit As Double
        Dim bOverrideUsingItemDefault As Boolean
        Dim bIsDefaultForAccounting As Boolean
        Dim sTypeOfCalculation As String
        Dim bRemoveIfZero As Boolean
    End Structure

    Friend Structure VoucherGroupList
        Dim sGroupName As String
        Dim sType As String
    End Structure

    ''' <summary>
    ''' Date and amount are both text; SaveLedgerClosingBalance and the tLedgerCLosingVBalance field
    ''' use arrays of these.
    ''' </summary>
    Friend Structure LedgerClosingBalance

        Dim sDate As String
        Dim sAmount As String

    End Structure
    ''' <summary>
    ''' Friend Decimal starting at 0.
    ''' </summary>
    Friend dummyRate As Decimal
    Friend lBillAllocNo As Integer

    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the Dim, so all seven ids are Integer and
    ''' each starts at 0; any code in the assembly can overwrite them.
    ''' </summary>
    Friend lVoucherId, lVouchersId, lLedgerId, lCategoryClassID, lInventryId, lBatchId, lStockItemId As Integer
    ''' <summary>
    ''' Nothing until some code assigns or ReDims it.
    ''' </summary>
    Friend tLedgerCLosingVBalance() As LedgerClosingBalance

#End Region

#Region " Declarations "
    'Public Declarations
    'Record sets used.
    Friend rsExciseAllocation As Recordset
    ''' <summary>
    ''' Every recordset is Nothing until opened elsewhere, and each is a single shared object, so
    ''' two routines that use the same one also share its cursor position and filter.
    ''' </summary>
    Friend rsTaxBillAllocation As Recordset
    Friend rsVouchers As Recordset
    Friend rsVoucherType As Recordset
    Friend rsVoucherClass As Recordset
    Friend rsLedger As Recordset
    Friend rsVoucher As Recordset
    Friend rsItemDetails As Recordset
    Friend rsBatchAllocations As Recordset
    Friend rsInvoiceOrderDetails As Recordset
    Friend rsDespatchDetails As Recordset
    Friend rsOrderDetails As Recordset
    Friend rsAdditionalDetails As Recordset
    Friend rsCategoryAllocations As Recordset
    Friend rsBillAllocations As Recordset
    Friend rsInvoiceDelNotes As Recordset
    Friend rsCostCentreClass As Recordset
    Friend rsInterestDetails As Recordset
    Friend rsExportDetails As Recordset
    Friend rsStockItems As Recordset
    Friend rsGodowns As Recordset
    Friend rsCostCatgory As Recordset
    Friend rsCostCentre As Recordset
    Friend rsPriceList As Recordset
    Friend rsRec As Recordset
    Friend rsDesti As Recordset

    'Module variable DataDictionaries( used with in Module1)
    Friend pStockItemTable As Collections.Hashtable
    ''' <summary>
    ''' Each table is Nothing until created. They are non-generic, so keys and values are Object and
    ''' lookups need casts, and with the default comparer String keys match case-sensitively.
    ''' </summary>
    Friend pCostCategory As Collections.Hashtable
    Friend pLedgerTable As Collections.Hashtable
    Friend pVoucherType As Collections.Hashtable
    Friend pCostCentre As Collections.Hashtable
    Friend pGodowns As Collections.Hashtable

    'Public Declarations for Storing XML Initial/Final Line
    Friend xmlDOM As MSXML2.DOMDocument
    Friend clsShapeQry As CShapeQry

    'Public Declarations for storing the DateFormat
    Friend sCurrentDateFormat As String

    'Storing Parent NodeName for Dynamic XML
    Friend sParentNodeName As String

    ''' <summary>
    ''' Shared flag, False by default.
    ''' </summary>
    Friend IsImporting As Boolean

#End Region

#Region " Functions "

#Region "Declarations of Api Method used to find out the regional setting"

    ''' <summary>
    ''' Win32 GetLocaleInfoA. The caller must pass a string already padded to cchData characters as
    ''' the buffer; the return value is the number of characters written, including the terminating
    ''' null, or 0 on failure.
    ''' </summary>
    Private Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, _
                        ByVal LCType As Integer, ByVal LpLCData As String, _
                        ByVal cchData As Integer) As Integer

#End Region

#Region "Code to get the user local"
    Friend Function DefaultCompanyCurrencyID() As Integer

    End Function

#End Region

    ''' <summary>
    ''' The dictionary is passed ByRef, so the callee can replace the caller's reference itself as
    ''' well as change its entries.
    ''' </summary>
    Friend Function SaveToVouchers(ByRef dData As Scripting.Dictionary) As Integer


    End Function

    ''' <summary>
    ''' When lItemDetailsId is omitted the method sees -1; because the parameter is ByRef, anything
    ''' written to it then goes to a temporary and is lost.
    ''' </summary>
    Friend Function SaveToVoucher(ByRef dData As Scripting.Dictionary, Optional ByRef lItemDetailsId As Integer = -1) As Integer

    End Function

    ''' <summary>
    ''' Both optional ids default to -1 when omitted, and writes to an omitted ByRef argument are
    ''' discarded.
    ''' </summary>
    Friend Function SaveToItemDetails(ByRef dData As Scripting.Dictionary, Optional ByRef sTag As Decimal = -1, Optional ByRef lLocalVoucherId As Integer = -1) As Integer


    End Function
    Private Function GetLastSavedVouchersID(ByVal GUID As String) As Integer
    End Function
    Private Sub GetSundryDrCrLedgerForJV(ByVal LedgerID As Integer, ByRef PartyLedgerID As Integer)
    End Sub

    Private Sub SavePartyLedgerID(ByVal LedgerID As Integer, ByVal LedgerName As String)

    End Sub

    Friend Sub SaveToBatchAllocations(ByRef dData As Scripting.Dictionary, ByRef cRate As Decimal)
    End Sub


    ''' <summary>
    ''' iCurIndex defaults to 0 and dData to Nothing, so a call passing only BillDetails starts at
    ''' index 0 with no dictionary.
    ''' </summary>
    Friend Function SaveToBillAllocation(ByRef BillDetails() As SubDetails, Optional ByRef iCurIndex As Decimal = 0, Optional ByRef dData As Scripting.Dictionary = Nothing) As Integer

    End Function
    Friend Sub SaveToTaxBillAllocation(ByVal VoucherDate As Date, ByRef BillDetails() As SubDetails, Optional ByRef iCurIndex As Decimal = 0, Optional ByRef dData As Scripting.Dictionary = Nothing)

    End Sub

    ''' <summary>
    ''' Every parameter is ByVal: a ReDim of ExciseDetails or a reassignment of dData inside does
    ''' not reach the caller.
    ''' </summary>
    Friend Function SaveToExciseAllocation(ByVal ExciseDetails() As SubDetails, Optional ByVal iCurIndex As Decimal = 0, Optional ByVal dData As Scripting.Dictionary = Nothing) As Integer
    End Function

    ''' <summary>
    ''' Overloaded by the first argument: passing a Date selects this form, and passing an Integer
    ''' selects the next one.
    ''' </summary>
    Friend Sub SaveToExciseDutyAllocation(ByVal VoucherDate As Date, ByVal ExciseDetails() As SubDetails, Optional ByVal iCurIndex As Decimal = 0, Optional ByVal dData As Scripting.Dictionary = Nothing)
    End Sub
    Friend Sub SaveToExciseDutyAllocation(ByVal ExciseAllocationID As Integer, ByVal ExciseDuyDetails() As SubDetails, Optional ByVal iCurIndex As Decimal = 0, Optional ByVal dData As Scripting.Dictionary = Nothing)


    End Sub
    'To carete a calculation set.
    'Should be invoked between as soon as a stockitem object is craeted.
    Friend Sub CalculateCostCenterDetails()

    End Sub

#Region "Function to divide the amount and the symbol when amount mentioned along with the symbol"
    ''' <summary>
    ''' Fills tempConversionRate in place through ByRef; bIsFromMaster is False unless the caller
    ''' passes True.
    ''' </summary>
    Friend Sub GetAmountFromString(ByVal sAmount As String, ByRef tempConversionRate As ConversionRate, Optional ByVal bIsFromMaster As Boolean = False)

    End Sub

#End Region

#Region "Function which is used to find out the multicurrency data exist for the voucher"
    Friend Sub SaveMultiCurrencyData(ByVal VouchersID As Integer, ByVal tempConversionRate As ConversionRate)

    End Sub

#End Region

    'This function is to find the a coloumn value of a table corresponding to a search string(sData)
    'It can be used with Equal types of tables only
    Friend Function GetData(ByVal sTableName As String, ByVal sFindFieldName As String, ByVal sFindAlternateFieldName As String, ByVal sReturnFieldName As String, ByVal sData As String) As Object

    End Function

    Friend Function ConvertDate(ByVal sDateString As String) As String


    End Function

    Friend Function InsertChar(ByVal sString As String) As String


    End Function

    'This function is used to clear a string array
    <DebuggerHidden()> _
    Friend Sub ClearArray(ByRef sArray() As String)

    End Sub

    'This Function is used to update the records in some of the tables
    Friend Function UpdateChilds(ByVal sTableName As String, ByVal sFindField As String, ByVal sUpdateField As String, ByVal sReturnField As String, ByVal lParentId As Integer, ByVal lChildId As Integer) As Integer

    End Function

    ''' <summary>
    ''' DebuggerHidden stops the debugger from stepping into this function, and breakpoints set
    ''' inside it are not hit; ReturnBoolean and ReturnTypeOfCalculation carry the same attribute.
    ''' </summary>
    <DebuggerHidden()> _
    Friend Function strComparison(ByVal str_Renamed As String) As String


    End Function

    <DebuggerHidden()> _
    Friend Function ReturnBoolean(ByVal sValue As String) As Boolean


    End Function

    ''' <summary>
    ''' StoreUVT, StoreToVoucherClass and the two SaveToVoucherClass* routines all work on
    ''' VoucherClassList arrays.
    ''' </summary>
    Friend Sub StoreToVoucherClass(ByVal lVoucherTypeID As Integer, ByRef VoucherClassList1() As VoucherClassList)
    End Sub

    Friend Sub SaveToVoucherClassLedgerList(ByRef lVoucherClassID As Integer, ByRef VoucherClassList1() As VoucherClassList, ByRef iCurrentRow As Decimal)
    End Sub

    Friend Sub SaveToVoucherClassGroupsList(ByRef lVoucherClassID As Integer, ByRef VoucherClassList1() As VoucherClassList, ByRef iCurrentRow As Decimal)
    End Sub

    Private Sub StoreBudgetDetails(ByRef lBudgetPeriodID As Integer, ByRef BudgetDetails1() As BudgetDetails)
    End Sub
    Friend Sub UpdateTableData(ByVal sQry As String)

    End Sub

#Region " Common "

    Friend Function GetBaseCurrency() As String


    End Function

    ''' <summary>
    ''' sFileName is ByRef, so the callee can change the caller's file name string.
    ''' </summary>
    Friend Sub ConvertFile(ByRef sFileName As String, Optional ByVal byType As Byte = 0)

    End Sub

    Friend Function GetRecordId(ByVal sQuery As String, ByVal sReturnField As String) As Integer


    End Function

    ''' <summary>
    ''' Every argument is ByRef, including the recordset, so the callee may change which recordset
    ''' the caller's variable points to.
    ''' </summary>
    Friend Sub Save2Table(ByRef rsSave As Recordset, ByRef sFilter As String, ByRef sFieldName As String, ByRef sValue As String)


    End Sub

    Friend Function GetCostingMethod(ByVal sString As String) As Integer


    End Function

    Friend Function GetTypeOfDuty(ByVal sString As String) As Integer


    End Function

    Friend Function GetValuationMethod(ByVal sString As String) As Integer

    End Function



    <DebuggerHidden()> _
    Friend Function ReturnTypeOfCalculation(ByVal sString As String) As Integer

    End Function

    Friend Function GetInterestStyle(ByVal sString As String) As Integer

    End Function

    Friend Function GetInterestApplOn(ByVal sString As String) As Integer

    End Function

    Friend Function GetInterestFromType(ByVal sString As String) As Integer

    End Function


    Friend Function GetInterestBalanceType(ByVal sString As String) As Integer

    End Function

    Friend Function GetNumberingMethod(ByVal sNumberingMethod As String) As Integer

    End Function


    Friend Function ReturnAddlAllocType(ByVal sString As String) As Decimal

    End Function

    ''' <summary>
    ''' bIncludeStartDate decides whether the start date counts toward the result.
    ''' </summary>
    Friend Function CalculateDate(ByVal sStDate As String, ByVal sEnDate As String, ByVal bIncludeStartDate As Boolean) As Date

    End Function

#End Region

#Region " Items "

    ''' <summary>
    ''' The table name is passed by the caller, so one routine can serve more than one table.
    ''' </summary>
    Friend Sub SaveComponentList(ByRef sTableName As String, ByRef ComponentList1() As ComponentList, ByVal lItemID As Integer)

    End Sub

    'Has to be called after Stockitems are saved
    Friend Sub SaveDefaultLedgerForStockItem(ByRef lStockItemId As Integer, ByRef SalesPurchaseList1() As SalesPurchaseList)

    End Sub

    Friend Sub SaveLedgerClosingBalance(ByRef lParentRecId As Integer, ByRef tTempLedgerClosingBal() As LedgerClosingBalance)

    End Sub

    ''' <summary>
    ''' Takes the same arrays as StoreUSI, plus a ByRef iCnt, so a single call can act on all of
    ''' them together.
    ''' </summary>
    Private Sub ClearUSIArray(ByRef sPartNo() As String, ByRef tValList1() As tValList, ByRef BatchAlloc() As BatchAllocationsList, ByRef SalesPurchaseList1() As SalesPurchaseList, ByRef ComponentList1() As ComponentList, ByRef iCnt As Decimal)

    End Sub

    Friend Sub SaveBatchAllocation(ByRef BatchAlloc() As BatchAllocationsList, ByVal iId As Integer)

    End Sub

    ''' <summary>
    ''' The array is ByVal: element changes inside reach the caller, but a ReDim does not.
    ''' </summary>
    Friend Sub SavePriceList(ByVal lStockItemId As Integer, ByVal PriceList1() As PriceList)

    End Sub

    Friend Function Save2PriceLevel(ByVal sPriceName As String) As Integer

    End Function

    ''' <summary>
    ''' unit defaults to Nothing when omitted.
    ''' </summary>
    Friend Sub SavePriceListDetails(ByRef lPriceListId As Integer, ByRef PriceDtlList1() As PriceListDetails, Optional ByVal unit As UnitRatio = Nothing)
    End Sub

    Friend Sub SaveStockItemValueList(ByRef tValList1() As tValList, ByVal iId As Integer)
    End Sub

    ''' <summary>
    ''' bPartNo is Optional ByRef and defaults to False; when it is omitted, writes to it are
    ''' discarded.
    ''' </summary>
    Friend Sub SaveAliasName(ByVal sTableName As String, ByVal sAliasName() As String, ByVal iId As Integer, Optional ByRef bPartNo As Boolean = False)

    End Sub

    ''' <summary>
    ''' sArray is ByRef, so the callee can grow it and the caller sees the new length.
    ''' </summary>
    Friend Sub AddItemArray(ByRef sArray() As String, ByVal sData As String)

    End Sub

    ''' <summary>
    ''' ByRef lets the callee hand back a resized array in place of the one passed in.
    ''' </summary>
    Friend Sub RemoveBlankElementsFromArray(ByRef sNewArray() As String)

    End Sub

    'Based on base unit and alt unit coverting
    'from one unit to base unit or alt unit
    'mainly took the base unit and no of base units
    Friend Function GetConvertionForBaseUnit(ByVal sData As String) As Decimal

    End Function

    Friend Function SearchBaseUnit(ByVal sUnit As String) As Integer

    End Function

#End Region

#Region " Vouchers "

    Friend Sub DivideAmtAndSymbol(ByRef sStrData As String, ByRef sConversionRate As ConversionRate)

    End Sub

    Friend Sub GetQtyAndUnitID(ByRef sData As String, ByRef lStrUnitData() As UnitData)

    End Sub
    ''' <summary>
    ''' Same outputs as GetQtyAndUnitID, plus a required UnitRatio argument.
    ''' </summary>
    Friend Sub GetQtyAndUnitIDNew(ByRef sData As String, ByRef lStrUnitData() As UnitData, ByVal unit As UnitRatio)

    End Sub

    Friend Sub SplitFinal(ByRef sData As String, ByRef lCurID As Integer, ByRef dAmount As Double)

    End Sub

    Friend Sub SetDateFormat(ByVal bNewFormat As Boolean)

    End Sub

    ''' <summary>
    ''' All four parameters are ByRef, so the callee can write to any of them, including sNature.
    ''' </summary>
    Friend Sub SetNature(ByRef sNature As String, ByRef lTempPosIndex As Decimal, ByRef bIsDeemedPositive As Boolean, ByRef bIsRevenue As Boolean)

    End Sub

    ''' <summary>
    ''' Seven ByRef parameters; any of them may carry results back to the caller.
    ''' </summary>
    Friend Sub SetPositionIndex(ByRef lTPosIdx As Decimal, ByRef sValue As String, ByRef bIsDeeemedPositive As Boolean, ByRef bIsRevenue As Boolean, ByRef bAffectsGrossProfit As Boolean, ByRef bAffectsStock As Boolean, ByRef bIsCostCentresOn As Boolean)

    End Sub
    ''' <summary>
    ''' The two outputs differ in type: CurrencyOneAmount is Decimal and CurrencyTwoAmount is
    ''' Double.
    ''' </summary>
    Friend Sub SplitCurrencyRates(ByVal sData() As String, ByRef CurrencyOneAmount As Decimal, ByRef CurrencyTwoAmount As Double)

    End Sub
    ''' <summary>
    ''' BaseCurrencyID comes back through ByRef.
    ''' </summary>
    Friend Sub GetBaseCurrencyID(ByVal str() As String, ByRef BaseCurrencyID As Integer)

    End Sub

#End Region

#Region " *** Declarations for UBU,UCA,UCO,UCC,UCU and UCN *** "

    ''' <summary>
    ''' sOldPattern and IsJump are ByRef here and in every other Store* routine, so changes made
    ''' inside are visible in the caller's variables.
    ''' </summary>
    Friend Sub StoreUBU(ByRef sStrParamArray() As String, ByRef BudgetInfo1() As BudgetInfo, ByRef ScenarioDetails1() As ScenarioDetails, ByRef bScenario As Boolean, ByRef sOldPattern As String, ByRef IsJump As Boolean)


    End Sub

    Friend Sub StoreUCA(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

    Friend Sub StoreUCC(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

    Friend Sub StoreUGO(ByRef sStrParamArray() As String, ByRef sAName() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

    Friend Sub StoreUGR(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

    Friend Sub StoreUCU(ByRef sStrParamArray() As String, ByRef sType() As String, ByRef sDate() As String, ByRef sRate() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

    Friend Sub StoreUUN(ByRef sStrParamArray() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

#End Region

#Region " *** Declaration for ULE *** "

    ''' <summary>
    ''' bSecondTime, lBillNo and iFalseBillNo are ByRef, so their values flow back to the caller
    ''' after the call.
    ''' </summary>
    Friend Sub StoreULE(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef SubDetail1() As SubDetails, ByRef sOldPattern As String, ByRef IsJump As Boolean, ByRef bSecondTime As Boolean, ByRef lBillNo As Integer, ByRef iFalseBillNo As Decimal)

    End Sub

#End Region

#Region " *** Declarations for USC *** "

    ''' <summary>
    ''' Shares the same trailing ByRef trio, bSecondTime, lBillNo and iFalseBillNo, with StoreULE.
    ''' </summary>
    Friend Sub StoreUSC(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean, ByRef bSecondTime As Boolean, ByRef lBillNo As Integer, ByRef iFalseBillNo As Decimal)


    End Sub

    Friend Sub Save2BillAlloc(ByRef tempBillInfo() As BillAllocInfo)


    End Sub

    Friend Function GetBillTypeId(ByVal sBilltype As String) As Integer

    End Function

#End Region

#Region " *** Declarations for USG *** "

    Friend Sub StoreUSG(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

#End Region

#Region " *** Declarations for USI *** "

    ''' <summary>
    ''' Every list for one stock item arrives ByRef, together with three ByRef flags that the callee
    ''' can set for the caller.
    ''' </summary>
    Friend Sub StoreUSI(ByRef sStrParamArray() As String, ByRef sAliasName() As String, ByRef sPartNo() As String, ByRef tValList1() As tValList, ByRef BatchAlloc() As BatchAllocationsList, ByRef SalesPurchaseList1() As SalesPurchaseList, ByRef ComponentList1() As ComponentList, ByRef tPriceList() As PriceList, ByRef ReOrder1 As ReOrder, ByRef bSalesPurchaseListStarted As Boolean, ByRef bComponentListStarted As Boolean, ByRef bStdCostList As Boolean, ByRef sOldPattern As String, ByRef IsJump As Boolean)


    End Sub

#End Region

#Region " *** Declarations for UVT *** "

    ''' <summary>
    ''' Takes tPreSufList and VoucherClassList arrays; StorePreSufList and StoreToVoucherClass take
    ''' those same types.
    ''' </summary>
    Friend Sub StoreUVT(ByRef sStrParamArray() As String, ByRef sCommonList() As String, ByRef tPreSufListData() As tPreSufList, ByRef VoucherClassList1() As VoucherClassList, ByRef sOldPattern As String, ByRef IsJump As Boolean)

    End Sub

    ''' <summary>
    ''' The array is ByVal, so a ReDim inside does not change the caller's array.
    ''' </summary>
    Friend Sub StorePreSufList(ByVal VouId As Integer, ByVal tTempPreSufList() As tPreSufList)

    End Sub

    Private Function GetSortPositionForVoucherType(ByVal VoucherType As String) As Integer


    End Function

    Friend Sub StoreRestartType(ByRef VouId As Integer, ByRef sCommonList() As String)


    End Sub

#End Region

#Region " *** Common Functions for US* and UV* *** "

    ''' <summary>
    ''' sFileName is ByRef and can be changed by the callee.
    ''' </summary>
    Friend Sub WriteLastLine(ByRef sFileName As String)

    End Sub
    Friend Sub StoreScenarioDetails(ByRef lScenarioId As Integer, ByRef ScenarioDetails1() As ScenarioDetails)

    End Sub

    Friend Sub StoreBudgetPeriod(ByRef lBudgetId As Integer, ByRef BudgetInfo1() As BudgetInfo)


    End Sub

    ''' <summary>
    ''' Receives SubDetails entries alongside a ByRef dictionary.
    ''' </summary>
    Friend Sub SaveInterestDetails(ByRef InterestDetails() As SubDetails, ByRef dictData As Scripting.Dictionary)

    End Sub

    Friend Function ReturnPeriod(ByVal sString As String) As Integer


    End Function

    Friend Function GetRoundType(ByVal sString As String) As Integer


    End Function

    ''' <summary>
    ''' Returns an Integer and also passes dConversionFactor back through ByRef.
    ''' </summary>
    Friend Function GetUnitfromQuery(ByRef sQuery As String, ByRef dConversionFactor As Double) As Integer

    End Function

    ''' <summary>
    ''' Returns a Double, and both string arguments are ByRef.
    ''' </summary>
    Friend Function ExtractExchageRate(ByRef sTempString As String, ByRef sUserSymbol As String) As Double

    End Function

    Friend Sub GetConvertedRate(ByVal sRateString As String, ByRef sConversionRate As ConversionRate)


    End Sub

    ''' <summary>
    ''' Returns an Integer; the dictionary is ByRef.
    ''' </summary>
    Friend Function Save2CategoryClass(ByRef dData1 As Scripting.Dictionary) As Integer

    End Function

#End Region

#End Region


End Module
