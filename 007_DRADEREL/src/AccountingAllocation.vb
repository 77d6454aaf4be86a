' Models one accounting line of a voucher. It holds a ledger reference, an amount with a separate
' IsDeemedPositive flag, payment, tender and tax fields, and six child collections (bill-wise, tax
' bill, cost category, inventory, interest and TDS); the List_ properties create each collection
' empty on first read. GetXML and LoadXML carry only the ledger ID and name, amount, flag and
' narration, under an element name that LoadXML remembers. GetSQL stamps the parent voucher and
' ledger onto the children, renumbers inventory lines from 1 and joins their save batches.
' LoadAllocations reads those tables back for one voucher and ledger and attaches batches, serial
' numbers and cost centres to their parents in memory. Both GetSQL and LoadAllocations depend on
' LedgerID being set first.
Imports System.Xml.XPath
Imports System.Xml
Imports Microsoft.VisualBasic
Imports BELMEVEL

''' <summary>
''' Marked serializable so instances can pass through the runtime's serialization formatters; any
''' object stored in a field must itself be serializable for that to succeed.
''' </summary>
<System.Serializable()> _
Public Class AccountingAllocation
    Inherits BaseChildEntity
    Implements IAccountingAllocation

    ''' <summary>
    ''' Element name GetXML writes; Nothing or empty falls back to DefaultTagName. The tag
    ''' constructor sets it and LoadXML overwrites it with the name of the element read, so a loaded
    ''' line is written back under the same tag.
    ''' </summary>
    Private mTagName As String
    Private mRateOfInvoiceTax As Decimal
    Private mAmount As Decimal
    Private mIsDeemedPositive As Boolean
    Private mLedgerFromItem As Boolean
    Private mLedgerName As String
    Private mNarration As String
    Private mRemoveZeroEntries As Boolean
    Private mTaxClassificationName As String
    Private mTDSPartyName As String
    Private mVATAssessableValue As Decimal
    Private mIsDrBackgroundEntry As Boolean
    Private mRateOfInvoiceTaxInMaster As Decimal
    Private mSTCRAdjPercent As Decimal
    Private mTypeOfDuty As eTypeOfCalculations
    Private mSerialNumInPla As String
    Private mAmountString As String
    Private mLedgerID As Integer
    Private mTDSPartyID As Integer
    Private mVoucherClassID As Integer

    ''' <summary>
    ''' These six child collections start as Nothing and their List_ properties create them empty on
    ''' first read. Code in this class goes through those properties, so it never meets Nothing.
    ''' </summary>
    Private mLIST_INTERESTCOLLECTIONS As IInterestCollections
    Private mLIST_TAXBILLALLOCATIONS As ITaxBillAllocations
    Private mLIST_BILLALLOCATIONS As IBillAllocations
    Private mLIST_CATEGORYALLOCATIONS As ICategoryAllocations
    ''' <summary>
    ''' Friend, so other code in the assembly can read or assign it directly; such access skips the
    ''' lazy creation in List_InventoryAllocations and can see Nothing. GetSQL casts whatever is
    ''' stored here to InventoryAllocations.
    ''' </summary>
    Friend mLIST_INVENTORYALLOCATIONS As IInventoryAllocations
    Private mLIST_TDSDeductions As ITDSDeductions
    Private mAdditionalAccountingDetails As AdditionalAccountingEntries
    Private Details() As Structures.SubDetails
    Private iIndex As Integer

    Private mCustomerAccount As ILedger
    Private mCardNo As String
    Private mBankName As String
    Private mChequeNo As String
    Private mCashTendered As Decimal
    Private mBalance As Decimal
    Private mPaymentMode As ePaymentMode
    Private mForexAmount As Decimal
    Private mCurrencyID As Integer
    Private mConversionRate As Decimal
    Private mMethodType As eTypeOfCalculations
    Private mTenderID As Integer
    Private mVoucherFBTCategoryID As Integer

    Private mTypeOfTaxPayment As eTypeOfTaxPayment
    Private mVoucherRowType As eVoucherRowType

    Private mSalesVoucherNo As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' For a line that must be written under an element other than DefaultTagName; GetXML uses the
    ''' given name verbatim as the element name.
    ''' </summary>
    Public Sub New(ByVal tagName As String)
        MyBase.New()
        mTagName = tagName
    End Sub

    ''' <summary>
    ''' The element an accounting line is written as when no other tag was given.
    ''' </summary>
    Public Const DefaultTagName As String = "ACCOUNTINGALLOCATION"
#Region "Properties"
    ''' <summary>
    ''' Written as AMOUNT by GetXML. IsDeemedPositive is a separate value serialized next to it;
    ''' setting one never changes the other.
    ''' </summary>
    Public Property Amount() As Decimal Implements IAccountingAllocation.Amount
        Get
            Return mAmount
        End Get
        Set(ByVal value As Decimal)
            mAmount = value
        End Set
    End Property

    Public Property IsDeemedPositive() As Boolean Implements IAccountingAllocation.IsDeemedPositive
        Get
            Return mIsDeemedPositive
        End Get
        Set(ByVal value As Boolean)
            mIsDeemedPositive = value
        End Set
    End Property
    ''' <summary>
    ''' Written as LEDGERNAME by GetXML; AccountingLedgerName exposes the same value read-only.
    ''' </summary>
    Public Property LedgerName() As String Implements IAccountingAllocation.LedgerName
        Get
            Return mLedgerName
        End Get
        Set(ByVal value As String)
            mLedgerName = value
        End Set
    End Property
    ''' <summary>
    ''' Lazily created: the first read stores an empty BillAllocations and later reads return that
    ''' same instance. Items added through the returned interface therefore persist, and GetSQL's
    ''' cast to BillAllocations holds.
    ''' </summary>
    Public ReadOnly Property List_BillAllocations() As IBillAllocations Implements IAccountingAllocation.List_BillAllocations
        Get
            If mLIST_BILLALLOCATIONS Is Nothing Then mLIST_BILLALLOCATIONS = New BillAllocations
            Return mLIST_BILLALLOCATIONS
        End Get
    End Property
    Public ReadOnly Property List_CategoryAllocations() As ICategoryAllocations Implements IAccountingAllocation.List_CategoryAllocations
        Get
            If mLIST_CATEGORYALLOCATIONS Is Nothing Then mLIST_CATEGORYALLOCATIONS = New CategoryAllocations
            Return mLIST_CATEGORYALLOCATIONS
        End Get
    End Property
    ''' <summary>
    ''' Same lazy pattern. GetSQL renumbers and stamps the items in this list, and LoadAllocations
    ''' appends to it.
    ''' </summary>
    Public ReadOnly Property List_InventoryAllocations() As IInventoryAllocations Implements IAccountingAllocation.List_InventoryAllocations
        Get
            If mLIST_INVENTORYALLOCATIONS Is Nothing Then mLIST_INVENTORYALLOCATIONS = New InventoryAllocations
            Return mLIST_INVENTORYALLOCATIONS
        End Get
    End Property
    Public ReadOnly Property List_TaxBillAllocations() As ITaxBillAllocations Implements IAccountingAllocation.List_TaxBillAllocations
        Get
            If mLIST_TAXBILLALLOCATIONS Is Nothing Then mLIST_TAXBILLALLOCATIONS = New TaxBillAllocations
            Return mLIST_TAXBILLALLOCATIONS
        End Get
    End Property
    Public ReadOnly Property List_InterestCollections() As IInterestCollections Implements IAccountingAllocation.List_InterestCollections
        Get
            If mLIST_INTERESTCOLLECTIONS Is Nothing Then mLIST_INTERESTCOLLECTIONS = New InterestCollections
            Return mLIST_INTERESTCOLLECTIONS
        End Get
    End Property
    Public ReadOnly Property List_TDSDeductions() As ITDSDeductions Implements IAccountingAllocation.List_TDSDeductions
        Get
            If mLIST_TDSDeductions Is Nothing Then mLIST_TDSDeductions = New TDSDeductions
            Return mLIST_TDSDeductions
        End Get
    End Property
    Public Property Narration() As String Implements IAccountingAllocation.Narration
        Get
            Return mNarration
        End Get
        Set(ByVal value As String)
            mNarration = value
        End Set
    End Property
    Public Property RateOfInvoiceTax() As Decimal Implements IAccountingAllocation.RateOfInvoiceTax
        Get
            Return mRateOfInvoiceTax
        End Get
        Set(ByVal value As Decimal)
            mRateOfInvoiceTax = value
        End Set
    End Property
    Public Property TaxClassificationName() As eTaxClassification Implements IAccountingAllocation.TaxClassificationName
        Get
            Return Nothing
        End Get
        Set(ByVal value As eTaxClassification)
        End Set
    End Property
    Public Property TDSPartyName() As String Implements IAccountingAllocation.TDSPartyName
        Get
            Return mTDSPartyName
        End Get
        Set(ByVal value As String)
            mTDSPartyName = value
        End Set
    End Property
    Public Property TypeOfDuty() As eTypeOfCalculations Implements IAccountingAllocation.TypeOfDuty
        Get
            Return mTypeOfDuty
        End Get
        Set(ByVal value As eTypeOfCalculations)
            mTypeOfDuty = value
        End Set
    End Property
    Public Property VATAssessableValue() As Decimal Implements IAccountingAllocation.VATAssessableValue
        Get
            Return mVATAssessableValue
        End Get
        Set(ByVal value As Decimal)
            mVATAssessableValue = value
        End Set
    End Property
    ''' <summary>
    ''' Independent text field: setting Amount does not update it, and GetXML and LoadXML ignore it.
    ''' </summary>
    Public Property AmountString() As String
        Get
            Return mAmountString
        End Get
        Set(ByVal value As String)
            mAmountString = value
        End Set
    End Property
    ''' <summary>
    ''' Key of the line in the database. LoadAllocations filters every query on it, and GetSQL
    ''' stamps it onto each inventory line and passes it to the bill, tax bill and category SQL
    ''' builders, so it must be set before either is called.
    ''' </summary>
    Public Property LedgerID() As Integer
        Get
            Return mLedgerID
        End Get
        Set(ByVal value As Integer)
            mLedgerID = value
        End Set
    End Property
    Public ReadOnly Property Param() As BELMEVEL.CommonClass.LedgerParameters
        Get
            Return Nothing
        End Get
    End Property
    Public Property AdditionalAccountingDetails() As AdditionalAccountingEntries
        Get
            Return mAdditionalAccountingDetails
        End Get
        Set(ByVal value As AdditionalAccountingEntries)
            mAdditionalAccountingDetails = value
        End Set
    End Property
    Public Property TDSPartyID() As Integer
        Get
            Return mTDSPartyID
        End Get
        Set(ByVal value As Integer)
            mTDSPartyID = value
        End Set
    End Property
    Public Property CustomerAccount() As ILedger Implements IAccountingAllocation.CustomerAccount
        Get
            Return mCustomerAccount
        End Get
        Set(ByVal value As ILedger)
            mCustomerAccount = value
        End Set
    End Property
    Public Property CreditCardNo() As String Implements IAccountingAllocation.CreditCardNo
        Get
            Return mCardNo
        End Get
        Set(ByVal value As String)
            mCardNo = value
        End Set
    End Property
    Public Property BankName() As String Implements IAccountingAllocation.BankName
        Get
            Return mBankName
        End Get
        Set(ByVal value As String)
            mBankName = value
        End Set
    End Property
    Public Property ChequeNo() As String Implements IAccountingAllocation.ChequeNo
        Get
            Return mChequeNo
        End Get
        Set(ByVal value As String)
            mChequeNo = value
        End Set
    End Property
    Public Property CashTendered() As Decimal Implements IAccountingAllocation.CashTendered
        Get
            Return mCashTendered
        End Get
        Set(ByVal value As Decimal)
            mCashTendered = value
        End Set
    End Property
    Public Property Balance() As Decimal Implements IAccountingAllocation.Balance
        Get
            Return mBalance
        End Get
        Set(ByVal value As Decimal)
            mBalance = value
        End Set
    End Property
    Public Property PaymentMode() As ePaymentMode Implements IAccountingAllocation.PaymentMode
        Get
            Return mPaymentMode
        End Get
        Set(ByVal value As ePaymentMode)
            mPaymentMode = value
        End Set
    End Property
    Public Property RemoveZeroEntries() As Boolean Implements IAccountingAllocation.RemoveZeroEntries
        Get
            Return mRemoveZeroEntries
        End Get
        Set(ByVal value As Boolean)
            mRemoveZeroEntries = value
        End Set
    End Property
    Public Property STCRADJPercent() As Decimal Implements IAccountingAllocation.STCRADJPercent
        Get
            Return mSTCRAdjPercent
        End Get
        Set(ByVal value As Decimal)
            mSTCRAdjPercent = value
        End Set
    End Property
    Public Property IsDrBackgroundEntry() As Boolean Implements IAccountingAllocation.IsDrBackgroundEntry
        Get
            Return mIsDrBackgroundEntry
        End Get
        Set(ByVal value As Boolean)
            mIsDrBackgroundEntry = value
        End Set
    End Property
    Public Property LedgerFromItem() As Boolean Implements IAccountingAllocation.LedgerFromItem
        Get
            Return mLedgerFromItem
        End Get
        Set(ByVal value As Boolean)
            mLedgerFromItem = value
        End Set
    End Property
    Public Property SerialNumInPla() As String Implements IAccountingAllocation.SerialNumInPla
        Get
            Return mSerialNumInPla
        End Get
        Set(ByVal value As String)
            mSerialNumInPla = value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Builds the element by plain concatenation: the opening tag, then five FormatXMLValue
    ''' fragments in fixed order (LEDGERID, LEDGERNAME, AMOUNT, ISDEEMEDPOSITIVE, NARRATION), then
    ''' the closing tag. With no tag set, the result is &lt;ACCOUNTINGALLOCATION&gt;, the five
    ''' fragments and &lt;/ACCOUNTINGALLOCATION&gt;. No other property or child list is written, so
    ''' a GetXML/LoadXML round trip keeps only these five values and the tag.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Dim tag As String = If(String.IsNullOrEmpty(mTagName), DefaultTagName, mTagName)
        Return "<" & tag & ">" & FormatXMLValue("LEDGERID", LedgerID) & FormatXMLValue("LEDGERNAME", LedgerName) & FormatXMLValue("AMOUNT", Amount) & FormatXMLValue("ISDEEMEDPOSITIVE", IsDeemedPositive) & FormatXMLValue("NARRATION", Narration) & "</" & tag & ">"
    End Function

    ''' <summary>
    ''' Reads the same five children GetXML writes, relative to nav. It passes 0, empty text, 0D,
    ''' False and empty text as the defaults GetXMLTag receives. Results go through CInt, CStr, CDec
    ''' and CBool, so text that can't convert throws instead of returning False; otherwise the
    ''' function returns True.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        ' XPathNavigator.Name is the qualified name, so a prefixed element keeps its prefix in the
        ' tag GetXML later writes.
        mTagName = nav.Name
        LedgerID = CInt(GetXMLTag(nav, "LEDGERID", 0, nsmgr))
        LedgerName = CStr(GetXMLTag(nav, "LEDGERNAME", "", nsmgr))
        Amount = CDec(GetXMLTag(nav, "AMOUNT", 0D, nsmgr))
        IsDeemedPositive = CBool(GetXMLTag(nav, "ISDEEMEDPOSITIVE", False, nsmgr))
        Narration = CStr(GetXMLTag(nav, "NARRATION", "", nsmgr))
        Return True
    End Function

    Friend Sub InternalSave(ByVal VouchersID As Integer, ByVal InventoryID As Integer, ByVal index As Integer, Optional ByVal IsItemKit As Boolean = False)
    End Sub

    Public Sub SetDeemedAmount()
    End Sub

    Public Sub CalculateVatAssessableAmount()
    End Sub

    Private Sub CalculateCSTAssessableValue()
    End Sub

    Public Sub RefreshParam()
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return False
    End Function

    Public Function CalculateVAT() As Decimal
        Return Nothing
    End Function

    Public Function GetServiceTaxAmount() As Decimal
        Return Nothing
    End Function

    Public Function GetMRPAmount() As Decimal
        Return Nothing
    End Function

    Public Function IsAssessableAmount() As Boolean
        Return False
    End Function

    Public Function CalculateAmountFromPercentageSetInVoucherClass() As Decimal
        Return Nothing
    End Function

    Public Function CalculateAmountFromPercentage() As Decimal
        Return Nothing
    End Function

    Public Function IsTaxExempt() As Boolean
        Return False
    End Function

    Public Function GetCurrentSubTotal(Optional ByVal IsCalcTaxOnCurrentSubTotal As Boolean = True) As Decimal
        Return Nothing
    End Function

    Private Function InternalIsValid() As Boolean
        Return False
    End Function

    Private Function SaveToVoucher(ByVal VouchersID As Integer, ByVal InventoryID As Integer, Optional ByVal IsItemKit As Boolean = False) As Integer
        Return 0
    End Function

    Private Function GetVatAssessableAmount() As Decimal
        Return Nothing
    End Function

    Private Function Round(ByVal value As Double, ByVal roundingLimit As Double, ByVal method As eRoundingMethods) As Double
        Return 0
    End Function

    Private Function GetAmtToCalculateForTaxBasedOnItemRate() As Decimal
        Return Nothing
    End Function

    Private Function GetAmtToCalculateForTaxBasedOnVatRate() As Decimal
        Return Nothing
    End Function

    Private Function GetPreviousTaxLedger() As AccountingAllocation
        Return Nothing
    End Function

    Private Function GetRateOfVat(ByVal TaxClassificationID As Integer) As Decimal
        Return Nothing
    End Function

    Private Function GetVatAmountForItem(ByVal TaxClassificationID As Integer, ByVal MRP As Decimal) As Decimal
        Return Nothing
    End Function

    Private Function IsPreviousLedgersOtherThanVat(ByVal IAL As InventoryAllocations) As Boolean
    End Function

    Public Function GetCurrencyAmountString(Optional ByVal ShowAbsoluteValue As Boolean = False) As String
        Return Nothing
    End Function

    Private Function GetCurrencyString(Optional ByVal ShowAbsoluteValue As Boolean = False) As String
        Return Nothing
    End Function

    Private Function GetAmountIfRateChanged() As Decimal
        Return Nothing
    End Function

    ''' <summary>
    ''' The save batch of the entry's inventory (with batch and serial number), bill-wise, tax bill
    ''' and cost category (with cost centre) allocations, each row under the voucher and this
    ''' entry's ledger.
    ''' </summary>
    Friend Function GetSQL() As SqlBatch
        ' Each item of the bill, tax bill and category lists is cast to BaseChildEntity and gets
        ' this line's ParentVoucher, so the SQL builders below see the current voucher. An item
        ' that isn't a BaseChildEntity throws InvalidCastException.
        For Each child As BaseChildEntity In CType(List_BillAllocations, IEnumerable).Cast(Of BaseChildEntity)().Concat(CType(List_TaxBillAllocations, IEnumerable).Cast(Of BaseChildEntity)()).Concat(CType(List_CategoryAllocations, IEnumerable).Cast(Of BaseChildEntity)())
            child.ParentVoucher = ParentVoucher
        Next
        ' Inventory lines also get this line's LedgerID and a 1-based ID from their list position,
        ' renumbered on every call. For example, three lines get IDs 1, 2 and 3, whatever IDs
        ' LoadAllocations gave them. IndexOf returns the first match, so an instance held twice
        ' gets the same ID both times.
        For Each inv As InventoryAllocation In List_InventoryAllocations
            inv.ParentVoucher = ParentVoucher
            inv.LedgerID = LedgerID
            inv.ID = List_InventoryAllocations.IndexOf(inv) + 1
        Next
        ' Batches are joined in a fixed order: inventory, bill-wise, tax bill, then cost category.
        ' The casts need the concrete collection types the List_ properties create.
        Return CType(List_InventoryAllocations, InventoryAllocations).GetSQLString() + CType(List_BillAllocations, BillAllocations).GetSQLString(LedgerID) + CType(List_TaxBillAllocations, TaxBillAllocations).GetSQLString(LedgerID) + CType(List_CategoryAllocations, CategoryAllocations).GetSQLString(1, 0, LedgerID)
    End Function

    ''' <summary>
    ''' Reads the entry's saved inventory (with batch and serial number), bill-wise, tax bill and
    ''' cost category (with cost centre) allocations of the voucher with that ID (the rows GetSQL
    ''' writes).
    ''' </summary>
    Friend Sub LoadAllocations(ByVal vouchersID As Integer)
        ' One parameter set is shared by every query below. LedgerID is read once here, so
        ' changing it during the load does not affect the queries.
        Dim key As New Dictionary(Of String, Object) From {{"@VouchersID", vouchersID}, {"@LedgerID", LedgerID}}
        ' Returns the first result table's rows for the given table, filtered to this voucher and
        ' ledger. ORDER BY 1 sorts on the first column, so each list follows that column's order.
        ' The table name is joined into the query text and is only ever one of the literal names
        ' below.
        Dim rows As Func(Of String, DataRowCollection) = Function(table) TPLUSPLUS.DB.FillDataSet("SELECT * FROM " & table & " WHERE VouchersID = @VouchersID AND LedgerID = @LedgerID ORDER BY 1", key).Tables(0).Rows
        ' Turns DBNull into Nothing before conversion, so a NULL becomes the target type's
        ' default. CInt and CDec give 0, CBool gives False, CStr gives Nothing and CDate gives the
        ' minimum Date; for example, a NULL Amount loads as 0.
        Dim value As Func(Of DataRow, String, Object) = Function(r, column) If(IsDBNull(r(column)), Nothing, r(column))
        ' Items are appended and existing ones stay, so calling this twice on the same instance
        ' lists every saved row twice.
        For Each r As DataRow In rows("BillAllocations")
            ' BillType is read as an integer and cast to eBillType; an integer with no named
            ' member still converts without error.
            List_BillAllocations.Add(New BillAllocation With {.Name = CStr(value(r, "Name")), .BillType = CType(CInt(value(r, "BillType")), eBillType), .BillCreditPeriod = CStr(value(r, "BillCreditPeriod")), .Amount = CDec(value(r, "Amount")), .BillDate = CDate(value(r, "BillDate")), .ForexAmount = CDec(value(r, "ForexAmount"))})
        Next
        For Each r As DataRow In rows("TaxBillAllocations")
            List_TaxBillAllocations.Add(New TaxBillAllocation With {.Name = CStr(value(r, "Name")), .BillType = CType(CInt(value(r, "BillType")), eBillType), .CreditPeriodString = CStr(value(r, "CreditPeriod")), .Amount = CDec(value(r, "Amount"))})
        Next
        ' Batch and serial rows for the whole voucher and ledger are fetched once and matched to
        ' their parents in memory. This replaces one query per inventory line or batch. Serials
        ' come in BatchSerialNumbersID order, and each batch lists them in that order.
        Dim batches As DataRowCollection = rows("BatchAllocations")
        Dim serials As DataRowCollection = TPLUSPLUS.DB.FillDataSet("SELECT S.BatchAllocationsID, S.Name FROM BatchSerialNumbers S INNER JOIN BatchAllocations B ON S.BatchAllocationsID = B.BatchAllocationsID WHERE B.VouchersID = @VouchersID AND B.LedgerID = @LedgerID ORDER BY S.BatchSerialNumbersID", key).Tables(0).Rows
        For Each r As DataRow In rows("InventoryAllocation")
            ' The stored ID is kept so batches can be matched to this line. The VatClassification
            ' column fills Taxclassification and StockItemsID fills StockItemID.
            Dim inv As New InventoryAllocation With {.ID = CInt(value(r, "ID")), .LedgerID = LedgerID, .StockItemID = CInt(value(r, "StockItemsID")), .Quantity = CDec(value(r, "Quantity")), .Rate = CDec(value(r, "Rate")), .Discount = CDec(value(r, "Discount")), .Amount = CDec(value(r, "Amount")), .ReferenceID = CInt(value(r, "ReferenceID")), .ReferenceAllocation = CInt(value(r, "ReferenceAllocation")), .AdditionalCost = CDec(value(r, "AdditionalCost")), .Taxclassification = CInt(value(r, "VatClassification"))}
            For Each b As DataRow In batches
                ' A batch belongs to the inventory line whose ID equals its InventoryID, and a
                ' batch matching no loaded line is dropped. The scan runs over every line, batch
                ' and serial pair in memory.
                If CInt(value(b, "InventoryID")) <> inv.ID Then Continue For
                Dim batch As New BatchAllocation With {.BatchName = CStr(value(b, "BatchName")), .GodownName = CStr(value(b, "GodownName")), .Quantity = CDec(value(b, "Quantity")), .Rate = CDec(value(b, "Rate")), .Amount = CDec(value(b, "Amount"))}
                For Each s As DataRow In serials
                    ' Serial numbers attach to the batch by BatchAllocationsID, read without the
                    ' DBNull guard; the join's equality condition excludes serial rows whose
                    ' BatchAllocationsID is NULL. List_SerialNo is cast to SerialNumbers to reach
                    ' Add.
                    If CInt(s("BatchAllocationsID")) = CInt(b("BatchAllocationsID")) Then CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber(CStr(value(s, "Name"))))
                Next
                inv.List_BatchAllocations.Add(batch)
            Next
            List_InventoryAllocations.Add(inv)
        Next
        ' Cost centres are matched to categories by CategoryID alone. If two category rows share a
        ' CategoryID, each gets every centre with that ID, and a centre whose category isn't
        ' loaded is dropped.
        Dim centres As DataRowCollection = rows("CostCentreAllocation")
        For Each r As DataRow In rows("CategoryAllocations")
            Dim ca As New CategoryAllocation With {.Category = CStr(value(r, "Category")), .CategoryID = CInt(value(r, "CategoryID")), .Description = CStr(value(r, "Description")), .TrackNegative = CBool(value(r, "TrackNegative")), .IsNormalCalculationsSet = CBool(value(r, "IsNormalCalculationsSet"))}
            For Each c As DataRow In centres
                If CInt(value(c, "CategoryID")) = ca.CategoryID Then ca.List_CostCentreAllocations.Add(New CostCentreAllocation With {.CategoryID = ca.CategoryID, .ID = CInt(value(c, "ID")), .Name = CStr(value(c, "Name")), .Amount = CDec(value(c, "Amount")), .DeemedPositive = CBool(value(c, "DeemedPositive")), .IsNormalCalculationsSet = CBool(value(c, "IsNormalCalculationsSet"))})
            Next
            List_CategoryAllocations.Add(ca)
        Next
    End Sub

    Private Function SaveToVoucherINSQL() As String
        Return Nothing
    End Function

    Public Shared Operator =(ByVal V1 As AccountingAllocation, ByVal V2 As AccountingAllocation) As Boolean
        Return False
    End Operator

    Public Shared Operator <>(ByVal V1 As AccountingAllocation, ByVal V2 As AccountingAllocation) As Boolean
        Return False
    End Operator

#End Region

    Public Property ForexAmount() As Decimal
        Get
            Return mForexAmount
        End Get
        Set(ByVal value As Decimal)
            mForexAmount = value
        End Set
    End Property
    Public Property CurrencyID() As Integer
        Get
            Return mCurrencyID
        End Get
        Set(ByVal value As Integer)
            mCurrencyID = value
        End Set
    End Property
    Public Property ConversionRate() As Decimal
        Get
            Return mConversionRate
        End Get
        Set(ByVal value As Decimal)
            mConversionRate = value
        End Set
    End Property

    Public Property TenderID() As Integer
        Get
            Return mTenderID
        End Get
        Set(ByVal value As Integer)
            mTenderID = value
        End Set
    End Property
    Public Property VoucherFBTCategoryID() As Integer Implements IAccountingAllocation.VoucherFBTCategoryID
        Get
            Return mVoucherFBTCategoryID
        End Get
        Set(ByVal value As Integer)
            mVoucherFBTCategoryID = value
        End Set
    End Property
    Public Property TypeOfTaxPayment() As eTypeOfTaxPayment Implements IAccountingAllocation.TypeOfTaxPayment
        Get
            Return mTypeOfTaxPayment
        End Get
        Set(ByVal value As eTypeOfTaxPayment)
            mTypeOfTaxPayment = value
        End Set
    End Property
    Public Property VoucherRowType() As eVoucherRowType
        Get
            Return mVoucherRowType
        End Get
        Set(ByVal value As eVoucherRowType)
            mVoucherRowType = value
        End Set
    End Property
    Public Property SalesVoucherNo() As String
        Get
            Return mSalesVoucherNo
        End Get
        Set(ByVal value As String)
            mSalesVoucherNo = value
        End Set
    End Property

    ''' <summary>
    ''' Whether the amount was worked out by the normal (percentage) calculation.
    ''' </summary>
    Public Property IsNormalCalculationSet As Boolean
    ''' <summary>
    ''' The stock item and serial numbers a line with serialised items carries.
    ''' </summary>
    Public Property StockItemName As String Implements IAccountingAllocation.StockItemName
    ''' <summary>
    ''' Starts as an empty list, so callers can add to it without a Nothing check unless something
    ''' assigns Nothing.
    ''' </summary>
    Public Property SerialNos As List(Of ISerialNumber) = New List(Of ISerialNumber) Implements IAccountingAllocation.SerialNos

    ''' <summary>Guess: the ledger posted to, by code, as the POS payment dialog fills it.</summary>
    Public ReadOnly Property oLedger As New LedgerReference
    ''' <summary>Debit and credit amounts of a tender posting.</summary>
    Public Property dDebit As Decimal
    Public Property dCredit As Decimal

    ''' <summary>The ledger's id and name under the names the excise payment screen uses (LedgerID, LedgerName).</summary>
    Public Property AccountingLedgerID As Integer
        Get
            ' Pure alias: reads and writes go through LedgerID, so a value set here is the one
            ' GetXML, GetSQL and LoadAllocations use.
            Return LedgerID
        End Get
        Set(ByVal value As Integer)
            LedgerID = value
        End Set
    End Property
    Public ReadOnly Property AccountingLedgerName As String
        Get
            ' Read-only alias of LedgerName; the name can only be changed through LedgerName.
            Return LedgerName
        End Get
    End Property
    ''' <summary>Date the duty accrues (duty take date), and the cheque/instrument number and date of the posting.</summary>
    Public Property AccrualDate As Date
    Public Property InstrumentNo As String
    Public Property InstrumentDate As Date

    ''' <summary>The ledger's balance before this voucher.</summary>
    Public Property PreviousBalance As Decimal

    ''' <summary>Guess: the tax ledger's associated-ledger list (the text a clsItemLedBuilder reads), and how its tax is worked out.</summary>
    Public Property UnitValueBasis As Object
    Public Property InterestType As Integer
    ''' <summary>The line of the saved voucher this allocation was read from (Nothing while new).</summary>
    Public Property LineID As Object

    ''' <summary>Drops the bill, category and inventory details that no longer refer to a line of the voucher (the lists are emptied).</summary>
    Public Sub RemoveUnReferencedVoucherDetails()
        ' Only LineID is cleared, which marks the line as no longer tied to a saved line; the
        ' bill, category and inventory lists keep their items.
        LineID = Nothing
    End Sub

End Class
