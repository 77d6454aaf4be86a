Imports System.Data.OleDb
Imports DRADEREL
Imports DAL
Imports GridExtensions

''' <summary>
''' Module members are shared for the whole application, so state held in the fields below is
''' seen by every voucher screen at once.
''' </summary>
Public Module VoucherEntry
    'by default declare these cache variables
    Friend Enum CacheKeys As Integer
        ''' <summary>
        ''' Every member has an explicit value, so adding or reordering members never shifts the
        ''' key of an existing one.
        ''' </summary>
        FillPartyList = 954120204
        GetStockItemClosing = 1542532059
        FillTaxLedger = 1098428734
    End Enum

    ''' <summary>
    ''' Nothing until assigned, since the module constructor leaves it unset; readers must
    ''' expect Nothing.
    ''' </summary>
    Friend ObjectsStorage As Cache.CacheManager
    ''' <summary>
    ''' Also Nothing until some caller assigns a list; the module constructor does not create
    ''' one.
    ''' </summary>
    Friend ObjectList As List(Of String)
    ''' <summary>
    ''' Being a Const, the value is substituted at compile time, so branches testing it are
    ''' fixed per build and cannot be toggled at run time.
    ''' </summary>
    Friend Const EnableExciseManufacturing As Boolean = True


#Region "Functions"


    Private Sub AccountingAllocationXmlAsPerVoucherClass(ByVal dtClass As DataTable, ByVal IA As InventoryAllocation, ByVal TaxClassificationName As Integer, ByVal VoucherTypeAbbr As String, ByVal dtTaxclassification As DataTable)
    End Sub

    ''' <summary>
    ''' Always returns False, whatever the add mode or voucher ID.
    ''' </summary>
    Friend Function CheckLimitForCashBankLedger(ByVal AA As AccountingAllocation, ByVal bIsAddMode As Boolean, ByVal vID As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Always returns False for any ledger ID.
    ''' </summary>
    Friend Function DoesNotBelongToPurchaseAccountGroup(ByVal ledgerID As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns Nothing, so callers must handle a missing CategoryAllocations.
    ''' </summary>
    Friend Function ClasswiseAllocationXML(ByVal AA As AccountingAllocation, ByVal costCentreClassName As String) As CategoryAllocations

        Return Nothing
    End Function
    ''' <summary>
    ''' Public counterpart of ClasswiseAllocationXML with the same parameters; it also returns
    ''' Nothing.
    ''' </summary>
    Public Function ClasswiseAllocationXMLNew(ByVal AA As AccountingAllocation, ByVal costCentreClassName As String) As CategoryAllocations

        Return Nothing
    End Function
    ''' <summary>
    ''' ByRef lets the callee replace the combo reference the caller holds, not just fill it;
    ''' nothing is assigned here and the result is False.
    ''' </summary>
    Friend Function CommonFillCombo(ByRef cboControl As Landevel.UI.XpComboBox, ByVal table As String) As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Commonly used to populate tables in datatable
    ''' </summary>
    ''' <param name="tableName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function CommonFillCombo(ByVal tableName As String) As DataTable
        ' Returns Nothing rather than an empty DataTable; test for Nothing before reading
        ' Rows.
        Return Nothing
    End Function


    ''' <summary>
    ''' GodownId defaults to 0 when omitted, so an explicit 0 cannot be told apart from leaving
    ''' it out.
    ''' </summary>
    Friend Sub DisplayGodownMaster(ByVal Mdi As Form, ByVal Mode As Integer, Optional ByVal GodownId As Integer = 0)
    End Sub


    ''' <summary>
    ''' No As clause, so the return type is Object; callers receive Nothing.
    ''' </summary>
    Friend Function DisplayItemAttributesForm(ByVal BA As BatchAllocation, ByVal stockItemID As Integer)

        Return Nothing
    End Function


    ''' <summary>
    ''' Same Object return as the batch overload; this one takes only the inventory allocation.
    ''' </summary>
    Friend Function DisplayItemAttributesForm(ByVal IA As InventoryAllocation)

        Return Nothing
    End Function

    ''' <summary>
    ''' No access modifier, so as a module member this Sub is Public.
    ''' </summary>
    Sub FillAccountingAllocations(ByVal mVoucherID As Integer, ByVal v As InvoiceVoucher)

    End Sub

    Friend Sub FillAccountingAllocationsForDefaultLedger(ByVal IA As InventoryAllocation, ByVal VoucherTypeAbbr As String)

    End Sub
    ''' <summary>
    ''' ByRef on the combo means the callee could swap the caller's reference; nothing is
    ''' assigned here.
    ''' </summary>
    Friend Sub FillCostCentreClass(ByRef ctl As Landevel.UI.XpComboBox)
    End Sub

    ''' <summary>
    ''' Returns Nothing, not an empty table.
    ''' </summary>
    Friend Function FillExciseTaxDataTable() As DataTable

        Return Nothing

    End Function

    ''' <summary>
    ''' Fill Inventory Allocation
    ''' </summary>
    ''' <param name="voucherID"></param>
    ''' <param name="VType">if VoucherType=Opening Balance , which case then retrieve Item Allocation(If VoucherType is "" or other type then retrieve item allocation and its categorie</param>
    ''' <param name="TrackNo"></param>
    ''' <param name="FillFrom"></param>
    ''' <param name="invoice"></param>
    ''' <param name="bIsMoreThanOne"></param>
    ''' <remarks></remarks>
    Public Sub FillInventoryAllocationList(ByVal voucherID As Integer, Optional ByVal VType As String = "", Optional ByVal TrackNo As String = "", Optional ByVal FillFrom As String = "", Optional ByVal invoice As DRADEREL.InvoiceVoucher = Nothing, Optional ByVal bIsMoreThanOne As Boolean = False)

    End Sub

    Friend Sub FillTaxclassificationForCST(ByVal Invoice As DRADEREL.InvoiceVoucher, ByVal TaxLedgerObject As AccountingAllocation, ByVal VoucherTypeAbbr As String)

    End Sub

    ''' <summary>
    ''' The three optional flags default to False when omitted; the result is Nothing for any
    ''' combination.
    ''' </summary>
    Friend Function FillVATTaxDataTable(ByVal Abbr As String, ByVal isInvoice As Boolean, ByVal VoucherDate As Date, Optional ByVal HasPurchaseLedger As Boolean = False, Optional ByVal IsDrNoteCrNoteFromVoucherMode As Boolean = False, Optional ByVal HasSalesLedger As Boolean = False) As DataTable

        Return Nothing
    End Function

    Friend Function FillVATTaxDataTableForCNoteDNote() As DataTable

        Return Nothing
    End Function


    ''' <summary>
    ''' ByRef combo as in FillCostCentreClass; the reference is left unchanged.
    ''' </summary>
    Friend Sub FillVoucherClass(ByRef ctl As Landevel.UI.XpComboBox, ByVal VoucherTypeID As Integer)
    End Sub


    ''' <summary>
    ''' Returns False for every voucher type ID; the combo reference is not reassigned.
    ''' </summary>
    Friend Function FillVoucherClassCombo(ByRef cboControl As Landevel.UI.XpComboBox, ByVal VoucherTypeID As Integer) As Boolean

        Return False
    End Function

    Friend Function FillVoucherForPaymentOrReceipt(ByVal mVoucherID As Integer, ByVal abbr As String, ByVal Invoice As InvoiceVoucher) As GeneralVoucher

        Return Nothing
    End Function


    ''' <summary>
    ''' Defaults to UPC-A with Tahoma at size 0.25 when omitted; returns Nothing, so no Bitmap
    ''' is created.
    ''' </summary>
    Friend Function GenerateBarcodeImage(ByVal value As String, ByVal iHeight As Integer, Optional ByVal barcodetype As eBarcodeSymbology = eBarcodeSymbology.UPCA, Optional ByVal fntName As String = "Tahoma", Optional ByVal fntSize As Single = 0.25) As Bitmap

        Return Nothing
    End Function


    Friend Sub GetAccountingAllocationXmlAsPerVoucherClass(ByVal IA As InventoryAllocation, ByVal VoucherClassID As Integer, ByVal TaxClassificationName As Integer, ByVal VoucherTypeAbbr As String)

    End Sub

    ''' <summary>
    ''' No Return statement, so the Decimal default 0 is returned.
    ''' </summary>
    Friend Function GetAmountPaidorPayable(ByVal lID As Integer, ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date, ByVal VouchersID As Decimal) As Decimal

    End Function
    ''' <summary>
    ''' Like GetAmountPaidorPayable, the missing Return yields 0.
    ''' </summary>
    Friend Function GetAmountPaidorPayableForCalculation(ByVal lID As Integer, ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date, ByVal VouchersID As Decimal) As Decimal

    End Function
    ''' <summary>
    ''' Returns 0 for any stock item.
    ''' </summary>
    Friend Function GetBaseUnitDecimalPlaces(ByVal stockItemID As Integer) As Integer

        Return 0
    End Function
    ''' <summary>
    ''' Return Nothing on an Integer result gives 0.
    ''' </summary>
    Public Function GetBaseUnitID(ByVal stockItemID As Integer) As Integer

        Return 0
    End Function
    ''' <summary>
    ''' Returns a Nothing String; the &amp; operator treats it as empty, but calling .Length on
    ''' it throws.
    ''' </summary>
    Public Function GetBaseUnitSymbol(ByVal stockItemID As Integer) As String

        Return Nothing
    End Function
    ''' <summary>
    ''' No Return, so the result is Date.MinValue rather than a real bill date.
    ''' </summary>
    Public Function GetBillDate(ByVal TableName As String, ByVal LedgerID As Integer, ByVal Name As String) As Date

    End Function

    Public Function GetBillwiseDetailsForVoucher(ByVal iLedgerID As Integer, ByVal iVoucherID As Integer) As BillAllocations

        Return Nothing
    End Function

    Public Function GetCommissionLedgerDatatable() As DataTable

        Return Nothing
    End Function

    ''' <summary>
    ''' No Return, so the rate is 0 for every ledger.
    ''' </summary>
    Public Function GetCommissionRate(ByVal LedgerID As Integer) As Decimal

    End Function


    ''' <summary>
    ''' Gets the Category Allocations(StockItem wise) of a Batch from the SOF_CATEGORYALLOCATIONS table and returns the Categories(Costcenters)
    ''' </summary>
    ''' <param name="BatchID"></param>
    ''' <returns>CategoryAllocations which contains data relating to Costcenters</returns>
    Public Function GetCostAllocationForBatch(ByVal BatchID As Integer) As CategoryAllocations
        Return Nothing
    End Function

    ''' <summary>
    ''' Gets the Category Allocations(StockItem wise) of a Batch from the SOF_CATEGORYALLOCATIONS table and returns the Categories(Costcenters)
    ''' </summary>
    ''' <param name="VouchersID"></param>
    ''' <param name="StockItemID"></param>
    ''' <param name="TrackingNumber"></param>
    ''' <param name="GodownID"></param>
    ''' <param name="BatchName"></param>
    ''' <param name="Rate"></param>
    ''' <param name="FillFrom"></param>
    ''' <returns>CategoryAllocations which contains data relating to Costcenters</returns>
    Public Function GetCostAllocationForBatch(ByVal VouchersID As Integer, ByVal StockItemID As Integer, ByVal TrackingNumber As String, ByVal GodownID As Integer, ByVal BatchName As String, ByVal Rate As Decimal, ByVal FillFrom As String) As CategoryAllocations
        Return Nothing
    End Function

    ''' <summary>
    ''' Gets the Cost information from the LEDGERENTRIES table.
    ''' </summary>
    ''' <param name="iVoucherID"></param>
    ''' <returns></returns>
    Public Function GetCostAllocationForVoucher(ByVal iVoucherID As Integer) As CategoryAllocations
        Return Nothing
    End Function

    ''' <summary>
    ''' InventoryID = Nothing makes its default 0, so passing 0 and omitting it give the same
    ''' call.
    ''' </summary>
    Public Function GetCostAllocationForVoucher(ByVal iLedgerID As Integer, ByVal iVoucherID As Integer, Optional ByVal InventoryID As Integer = Nothing) As CategoryAllocations
        Return Nothing
    End Function

    Public Function GetCurrencyParser(ByVal sValue As String, ByVal VoucherDate As Date, ByVal VoucherTypeAbbr As String) As BELMEVEL.Masters.CurrencyParser
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds an explicit currency ID to the three-argument overload; both return Nothing.
    ''' </summary>
    Public Function GetCurrencyParser(ByVal sValue As String, ByVal VoucherDate As Date, ByVal VoucherTypeAbbr As String, ByVal CurrencyID As Integer) As BELMEVEL.Masters.CurrencyParser
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns a Nothing String for any input object.
    ''' </summary>
    Public Function GetDate(ByVal obj As Object) As String

        Return Nothing

    End Function
    ''' <summary>
    ''' No Return, so the Decimal default 0 is returned.
    ''' </summary>
    Public Function GetDebitNoteAmount(ByVal lID As Integer, ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date, ByVal VouchersID As Decimal) As Decimal

    End Function

    ''' <summary>
    ''' Return Nothing on an Integer result gives 0.
    ''' </summary>
    Public Function GetDefaultVatTaxClass(ByVal LedgerId As Integer) As Integer

        Return Nothing
    End Function

    Public Function GetDeliveryDetailsList(ByVal VouchersID As Integer, ByVal TrackingNo As String) As DRADEREL.InvoiceDelNotes

        Return Nothing
    End Function

    ''' <summary>
    ''' Gets the Display Member of the style corresponding to the ID
    ''' </summary>
    ''' <param name="style"></param>
    ''' <param name="ID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDisplayMember(ByVal style As Syncfusion.Windows.Forms.Grid.GridStyleInfo, ByVal ID As Integer) As String

        Return Nothing
    End Function

    Public Function GetExemptLimitTdsrate(ByVal lID As Integer, ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date) As DataTable

        Return Nothing
    End Function

    ''' <summary>
    ''' Get The Grid Row Which is visible and validates where the row is not Allow Edit =False or Visible=False
    ''' </summary>
    ''' <param name="grd"></param>
    ''' <param name="TypeOfRow"></param>
    ''' <param name="iRow"></param>
    ''' <param name="bNextRowOnly"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetGridRow(ByVal grd As GridExtensions.DataEntryGrid, ByVal TypeOfRow As String, ByVal iRow As Integer, Optional ByVal bNextRowOnly As Boolean = False) As Integer

        ' Returns 0 for every input, whether or not bNextRowOnly is set.
        Return Nothing
    End Function

    Private Function GetInterestAllocation(ByVal ilBillAllocNumber As Integer) As InterestCollections

        Return Nothing
    End Function

    ''' <summary>
    ''' Gets the Interest ApplyOn method at the time of Retrieval
    ''' </summary>
    ''' <param name="style"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetInterestApplyOn(ByVal style As Integer) As Integer

        Return Nothing
    End Function

    ''' <summary>
    ''' Like the other private GetInterest helpers, returns 0 for every style value.
    ''' </summary>
    Private Function GetInterestBalanceStyle(ByVal style As Integer) As Integer

        Return Nothing
    End Function

    Private Function GetInterestFromType(ByVal style As Integer) As Integer

        Return Nothing
    End Function

    Private Function GetInterestRoundType(ByVal style As Integer) As Integer

        Return Nothing
    End Function

    Private Function GetInterestStyle(ByVal style As Integer) As Integer

        Return Nothing
    End Function

    ''' <summary>
    ''' voucher is optional and Nothing when omitted; the result is Nothing either way.
    ''' </summary>
    Public Function GetInventoryAllocations(ByVal voucherID As Integer, Optional ByVal VType As String = "", Optional ByVal TrackNo As String = "", Optional ByVal FillFrom As String = "", Optional ByVal voucher As BELMEVEL.IVoucher = Nothing) As InventoryAllocations

        Return Nothing
    End Function

    ''' <summary>
    ''' Get the Serial No for Item Rows..It should not count the heading and sub total rows
    ''' </summary>
    ''' <param name="grd"></param>
    ''' <param name="iStartRow"></param>
    ''' <param name="iRow"></param>
    ''' <param name="iCol"></param>
    ''' <param name="rowType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetItemSerialNo(ByVal grd As GridExtensions.DataEntryGrid, ByVal iStartRow As Integer, ByVal iRow As Integer, ByVal iCol As Integer, ByVal rowType As String) As Integer

        ' Return Nothing on an Integer result gives 0, whatever the start row or row type.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns 0 for any table, including an empty one or Nothing.
    ''' </summary>
    Public Function GetLastSavedId(ByVal dt As DataTable) As Integer

        Return Nothing
    End Function

    ''' <summary>
    ''' Gets the Order Details (PURCHASEORDER,SALESORDER,JOBORPROCESSIN,JOBORPROCESSOUT)
    ''' </summary>
    ''' <param name="VouchersID"></param>
    ''' <param name="TrackingNo"></param>
    ''' <param name="FieldName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOrderDetailsList(ByVal VouchersID As Integer, ByVal TrackingNo As String, ByVal FieldName As String) As DRADEREL.InvoiceOrderLists

        Return Nothing
    End Function

    Public Function GetPurchaseEntriesDataTable(ByVal lID As Integer, ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date, ByVal VouchersID As Decimal) As DataTable

        Return Nothing
    End Function

    Public Function GetQueryForChequePrinting(ByVal VouchersID As Integer) As String

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing instead of query text for every fill source.
    ''' </summary>
    Public Function GetQueryForQtyAvailable(ByVal FillFrom As String, ByVal VoucherTypeAbbr As String, ByVal PartyLedgerID As Integer, ByVal VouchersID As Integer, ByVal TrackingNo As String) As String

        Return Nothing
    End Function

    ''' <summary>
    ''' No Return, so the number is 0.
    ''' </summary>
    Public Function GetRG23AIINo() As Integer

    End Function

    ''' <summary>
    ''' No Return, so the number is 0.
    ''' </summary>
    Public Function GetRG23CIINo() As Integer

    End Function

    Public Function GetRoundingLedger(ByVal VouchersID As Integer) As Integer

        Return Nothing
    End Function

    ''' <summary>
    ''' No As clause, so the return type is Object; the value is Nothing.
    ''' </summary>
    Public Function GetSavedMoney(ByVal Invoice As DRADEREL.InvoiceVoucher)

        Return Nothing
    End Function

    Public Function GetServiceCategoryId(ByVal LedgerId As Integer) As Integer

        Return Nothing
    End Function

    Private Function GetServiceTaxDetails(ByVal sId As Integer, ByVal abbr As String) As TaxBillAllocations

        Return Nothing
    End Function
    ''' <summary>
    ''' Returns a Nothing String for any input object.
    ''' </summary>
    Public Function GetString(ByVal obj As Object) As String

        Return Nothing

    End Function


    Public Function GetSymbol(ByVal ItemID As Integer) As String

        Return Nothing
    End Function

    Public Function GetTDSDeducteeTypeID(ByVal PartyLedgerID As Integer) As Integer

        Return Nothing
    End Function

    Public Function GetTDSDeducteeTypePercentage(ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date) As DataTable

        Return Nothing
    End Function

    ''' <summary>
    ''' No Return, so the deducted total is 0.
    ''' </summary>
    Public Function GetTDSDuductedTillDate(ByVal lID As Integer, ByVal PartyLedgerID As Integer, ByVal VoucherDate As Date, ByVal VouchersID As Decimal) As Decimal

    End Function

    ''' <summary>
    ''' ByRef IsSectionNo and SectionNo are never assigned here, so they keep the caller's
    ''' values; the rate returned is 0.
    ''' </summary>
    Public Function GetTDSRate(ByVal TaxLedgerID As Integer, ByVal PartyLedgerID As Integer, ByVal TotalAmountPaid As Decimal, ByRef IsSectionNo As Boolean, ByRef SectionNo As String, Optional ByVal VoucherAmount As Decimal = 0, Optional ByVal vTDSRate As Decimal = 0, Optional ByVal VoucherDate As String = "", Optional ByVal bIsAgstRef As Boolean = True) As Decimal

    End Function

    Private Function GetTDSRateNameID(ByVal lID As Integer) As Integer

        Return Nothing
    End Function

    ''' <summary>
    ''' Same inputs as GetTDSRate apart from the SectionNo output; returns 0 and leaves
    ''' IsSectionNo as passed in.
    ''' </summary>
    Public Function GetTDSRateToShow(ByVal TaxLedgerID As Integer, ByVal PartyLedgerID As Integer, ByVal TotalAmountPaid As Decimal, ByRef IsSectionNo As Boolean, Optional ByVal VoucherAmount As Decimal = 0, Optional ByVal vTDSRate As Decimal = 0, Optional ByVal VoucherDate As String = "", Optional ByVal bIsAgstRef As Boolean = True) As Decimal

    End Function

    Private Function GetUnitsConversionTable(ByVal stockItemID As Integer) As DataTable

        Return Nothing
    End Function

    Private Sub GetVoucherClassDefinedValues(ByVal AA As AccountingAllocation, ByVal VoucherClassLedgerListID As Integer, ByVal VoucherClassID As Integer)
    End Sub


    Private Function HasPurchaseSalesLedger(ByVal LedgerId As Integer, ByVal Abbr As String) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' Returns False for every voucher date.
    ''' </summary>
    Public Function HasVat(ByVal VoucherDate As Date) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' This function is used to invlidate the grid
    ''' </summary>
    ''' <param name="grd"></param>
    ''' <remarks></remarks>
    Public Sub InvalidateGrid(ByVal grd As GridExtensions.DataEntryGrid)
    End Sub

    ''' <summary>
    ''' Both this and the Sql variant return Nothing; neither supplies a DataSet.
    ''' </summary>
    Private Function InventoryAllocationDatasetforAccess(ByVal voucherID As Integer) As DataSet

        Return Nothing
    End Function


    Private Function InventoryAllocationDatasetforSql(ByVal voucherID As Integer) As DataSet

        Return Nothing
    End Function

    Private Function IsBatchAlreadyExist(ByVal Invoice As DRADEREL.InvoiceVoucher, ByVal StockItemID As Integer, ByVal OrderUnique As String, ByVal FillFrom As String) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' function to check whether the bill allocation total amount equal to invoice total amount or not
    ''' </summary>
    ''' <param name="InvoiceTotalAmount">Invoice Total Amount value</param>
    ''' <param name="BAl">Bill Allocations</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsBillAllocationTotalAmountMatch(ByVal InvoiceTotalAmount As Decimal, ByVal BAl As BillAllocations) As Boolean

        ' Returns False for every amount and allocation list.
        Return False
    End Function

    Public Function IsBillNameExistsInOtherEntries(ByVal sName As String, ByVal LedgerID As Integer, ByVal VouchersID As Integer) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' Checks whether or not there is duplicate bill name
    ''' </summary>
    ''' <param name="BAL"></param>
    ''' <param name="LedgerID"></param>
    ''' <param name="VouchersID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsDuplicateBillName(ByVal BAL As BillAllocations, ByVal LedgerID As Integer, ByVal VouchersID As Integer) As Boolean

        Return False
    End Function


    ''' <summary>
    ''' Function to check if it is a duplicate voucher
    ''' </summary>
    ''' <param name="VoucherNo"></param>
    ''' <param name="VouchersID"></param>
    ''' <param name="VoucherTypeID"></param>
    ''' <param name="bIsPreventDuplicate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsDuplicateVoucherEntry(ByVal VoucherNo As String, ByVal VouchersID As Integer, ByVal VoucherTypeID As Integer, ByVal bIsPreventDuplicate As Boolean, ByVal bIsAddMode As Boolean) As Boolean

        ' bIsAddMode is not listed in the XML docs above; the result is False regardless of
        ' either flag.
        Return False
    End Function

    Private Function IsPercentageInHundreds(ByVal dtClass As DataTable) As Boolean

        Return False
    End Function

    Public Function ItemAllocationOpened(ByVal sp As BELMEVEL.CommonClass.StockItemParameters) As Boolean

        Return False
    End Function

    Public Function OpenItemKit(ByVal IA As InventoryAllocation, ByVal VoucherTypeAbbr As String) As Boolean

        Return False
    End Function

    ''' <summary>
    ''' This function checks for the instances of accounting allocation collection that does not have parent tag
    ''' and hence has to be removed.
    ''' </summary>
    ''' <param name="AAL"></param>
    Friend Sub RemoveInValidAccountingAllocationObjects(ByVal AAL As IAccountingAllocations)
    End Sub

    Friend Sub RemoveUnnecessaryAdditionalDetailsTags(ByVal ADL As AdditionalDetails)
    End Sub

    Friend Sub RemoveUnnecessaryBatchAllocationTags(ByVal BAL As BatchAllocations)
    End Sub

    Friend Sub RemoveUnnecessaryBillAllocationsTags(ByVal BAL As BillAllocations)
    End Sub

    Friend Sub RemoveUnnecessaryCategoryAllocationsTags(ByVal CAL As CategoryAllocations)
    End Sub

    Private Sub RemoveUnnecessaryCostCenterAllocationsTags(ByVal CCL As CostCentreAllocations)

    End Sub
    ''' <summary>
    ''' Removes Unnecessary XML Nodes corresponding to Excise Allocation
    ''' </summary>
    ''' <param name="EAL">Object of Type ExciseAllocations</param>
    ''' <remarks></remarks>
    Friend Sub RemoveUnnecessaryExciseAllocationTags(ByVal EAL As ExciseAllocations)

    End Sub

    Friend Sub RemoveUnnecessaryInterestCollectionTags(ByVal ICL As InterestCollections, ByVal isFromBillwise As Boolean)
    End Sub

    Public Sub RemoveUnnecessaryInventoryTags(ByVal IAL As InventoryAllocations)
    End Sub

    Friend Sub RemoveUnnecessarySerialNumbersTags(ByVal SLL As SerialNumbers)
    End Sub

    ''' <summary>
    ''' CheckName defaults to False when omitted.
    ''' </summary>
    Friend Sub RemoveUnnecessaryTaxBillAllocationsTags(ByVal TBL As TaxBillAllocations, Optional ByVal CheckName As Boolean = False)
    End Sub
    Friend Sub RemoveUnnecessaryUserDescriptionsTags(ByVal UDL As UserDescriptions)
    End Sub

    ''' <summary>
    ''' No Return, so the result is False; the ByRef amounts are not assigned and keep the
    ''' caller's values.
    ''' </summary>
    Public Function SetCVDOnImportValue(ByVal EAD As DRADEREL.ExciseDutyAllocation, ByVal Amount As Decimal, ByVal Index As Integer, ByRef BasicExciseDutyAmount As Decimal, ByRef CVDAmount As Decimal) As Boolean

    End Function

    ''' <summary>
    ''' Sets the Row height of GridControl if the row is visible.If the row is MergedCell Row i.e RowSpan or ColSpan greater than One it autosize the RowHeight
    ''' </summary>
    ''' <param name="grd"></param>
    ''' <param name="iStartRow"></param>
    ''' <param name="iEndRow"></param>
    ''' <remarks></remarks>
    Public Sub SetGridRowHeights(ByVal grd As Syncfusion.Windows.Forms.Grid.GridControl, ByVal iStartRow As Integer, ByVal iEndRow As Integer)
    End Sub

    ''' <summary>
    ''' This function shows the attachment window
    ''' </summary>
    ''' <param name="iId"></param>
    ''' <remarks></remarks>
    Friend Sub ShowAttachmentWindow(ByVal iId As Integer, ByVal sWid As String)
    End Sub

    ''' <summary>
    ''' Overload keyed by a GUID string instead of an integer ID and window string.
    ''' </summary>
    Friend Sub ShowAttachmentWindow(ByVal GUID As String)
    End Sub

    ''' <summary>
    ''' xPos and yPos are passed as plain integers with no bounds check here.
    ''' </summary>
    Friend Sub ShowSuperNotifyWindow(ByVal Title As String, ByVal Message As String, ByVal xPos As Integer, ByVal yPos As Integer)

    End Sub

    ''' <summary>
    ''' Returns Nothing rather than an empty table for any abbreviation.
    ''' </summary>
    Friend Function TaxLedgerNamesDataTableFilling(ByVal Abbr As String) As DataTable

        Return Nothing
    End Function
#End Region
    ''' <summary>
    ''' In a Module, Sub New is the shared constructor: it runs once, before the first use of
    ''' any member, and takes no parameters.
    ''' </summary>
    Sub New()

    End Sub
End Module

Public Structure ShortcutKey
    Public d As Shortcut
    Public Description As String

    ''' <summary>
    ''' Declared without Overrides, so it hides ValueType.Equals only for calls made on a
    ''' ShortcutKey variable; calls through an Object reference, such as those made by
    ''' collections, still use the base field comparison.
    ''' </summary>
    Public Function Equals(ByVal obj As Object) As Boolean
        Return TypeOf obj Is ShortcutKey AndAlso DirectCast(obj, ShortcutKey).d = d AndAlso String.Equals(DirectCast(obj, ShortcutKey).Description, Description)
    End Function
End Structure
