''' <summary>
''' The SQL the entity collections save their lines with. The constants are String.Format
''' templates: the collections format each line's values into them (numbers as they are, text,
''' dates, Booleans and enum names between quotes), one INSERT per line. The functions give the
''' SQL of the voucher-level look-ups for a voucher ID.
''' </summary>
Public Module DRADERELQueries

    ''' <summary>{0} VouchersID, {1} ID, {2} LedgerID, {3} Amount, {4} IsNormalCalculationSet.</summary>
    Public Const ACCTALLOC As String = "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount, IsNormalCalculationSet) VALUES ({0}, {1}, {2}, {3}, '{4}')"

    ''' <summary>{0} VouchersID, {1} address line, {2} index.</summary>
    Public Const VOUCHERADDRESS As String = "INSERT INTO VoucherAddress (VouchersID, Address, [Index]) VALUES ({0}, '{1}', {2})"

    ''' <summary>{0} VouchersID, {1} bill name, {2} bill type, {3} credit period, {5} amount, {6} bill date, {7} forex amount.</summary>
    Public Const BILLALLOC As String = "INSERT INTO BillAllocations (VouchersID, Name, BillType, BillCreditPeriod, Amount, BillDate, ForexAmount) VALUES ({0}, '{1}', '{2}', '{3}', {5}, '{6}', {7})"

    ''' <summary>{0} VouchersID, {1} bill name, {2} bill type, {3} credit period, {4} amount.</summary>
    Public Const BILLTAXALLOC As String = "INSERT INTO TaxBillAllocations (VouchersID, Name, BillType, CreditPeriod, Amount) VALUES ({0}, '{1}', '{2}', '{3}', {4})"

    ''' <summary>{0} VouchersID, {1} address line, {2} index.</summary>
    Public Const BUYERADDRESS As String = "INSERT INTO VoucherBuyerAddress (VouchersID, Address, [Index]) VALUES ({0}, '{1}', {2})"

    ''' <summary>{0} VouchersID, {1} category, {2} description, {3} TrackNegative, {4} CurrencyID, {5} ConversionRate, {6} IsNormalCalculationsSet.</summary>
    Public Const VOUCHERCATEGORY As String = "INSERT INTO CategoryAllocations (VouchersID, Category, Description, TrackNegative, CurrencyID, ConversionRate, IsNormalCalculationsSet) VALUES ({0}, '{1}', '{2}', '{3}', {4}, {5}, '{6}')"

    ''' <summary>{0} CategoryID, {1} VouchersID, {2} ID, {3} Amount, {4} CurrencyID, {5} ConversionRate, {6} DeemedPositive, {7} IsNormalCalculationsSet.</summary>
    Public Const CCALLOC As String = "INSERT INTO CostCentreAllocation (CategoryID, VouchersID, ID, Amount, CurrencyID, ConversionRate, DeemedPositive, IsNormalCalculationsSet) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, '{6}', '{7}')"

    ''' <summary>{0} InventoryID, {1} from date, {2} to date, {3} description, {4} code.</summary>
    Public Const EXCISEALLOC As String = "INSERT INTO ExciseAllocations (InventoryID, FromDate, ToDate, Description, Code) VALUES ({0}, '{1}', '{2}', '{3}', '{4}');"

    ''' <summary>{0} LedgerID, {1} VouchersID, {2} ID, {3} bill type, {4} name, {5} amount.</summary>
    Public Const INTERESTCOLLECTION As String = "INSERT INTO InterestCollections (LedgerID, VouchersID, ID, BillType, Name, Amount) VALUES ({0}, {1}, {2}, '{3}', '{4}', {5})"

    ''' <summary>{0} LedgerID, {1} VouchersID, {2} ID, {3} ReferenceID, {4} Amount, {5} batch lines, {6} accounting lines, {7} VAT classification, {8} ReferenceAllocation, {9} AdditionalCost.</summary>
    Public Const INVENTORYALLOC As String = "INSERT INTO InventoryAllocation (LedgerID, VouchersID, ID, ReferenceID, Amount, BatchAllocationsCount, AccountingAllocationsCount, VatClassification, ReferenceAllocation, AdditionalCost) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9})"

    ''' <summary>{0} VouchersID, {1} delivery note, {2} index.</summary>
    Public Const INVOICEDELNOTES As String = "INSERT INTO InvoiceDelNotes (VouchersID, ShipDeliveryNote, [Index]) VALUES ({0}, '{1}', {2})"

    ''' <summary>{0} VouchersID, {1} ID, {2} purchase order number, {3} index.</summary>
    Public Const INVOICEORDERLISTS As String = "INSERT INTO InvoiceOrderList (VouchersID, ID, PurchaseOrderNo, [Index]) VALUES ({0}, {1}, '{2}', {3})"

    ''' <summary>{0} VouchersID, {1} ID, {2} quotation number, {3} index.</summary>
    Public Const INVOICEQUOTATIONLISTS As String = "INSERT INTO InvoiceQuotationList (VouchersID, ID, QuotationNo, [Index]) VALUES ({0}, {1}, '{2}', {3})"

    ''' <summary>{0} VouchersID, {1} order terms, {2} index.</summary>
    Public Const ORDERTERMS As String = "INSERT INTO VouchersOrdTerms (VouchersID, OrderTerms, [Index]) VALUES ({0}, '{1}', {2})"

    ''' <summary>{0} ID, {1} serial number, {2} index.</summary>
    Public Const SERIALNUMBER As String = "INSERT INTO BatchSerialNumbers (ID, Name, [Index]) VALUES ({0}, '{1}', {2})"

    ''' <summary>{0} the user's description.</summary>
    Public Const USERDESCRIPTION As String = "INSERT INTO UserDescriptions (UserDescription) VALUES ('{0}')"

    ''' <summary>
    ''' The condition (after WHERE) selecting the inventory lines of a voucher.
    ''' </summary>
    Public Function InventoryLastIndex(ByVal vouchersID As Integer) As String
        Return "VouchersID = " & vouchersID.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The abbreviation of a voucher's type.
    ''' </summary>
    Public Function VoucherTypeAbbr(ByVal vouchersID As Integer) As String
        Return "SELECT VoucherTypes.VoucherTypesAbbr FROM Vouchers INNER JOIN VoucherTypes ON Vouchers.VoucherTypesID = VoucherTypes.VoucherTypesID WHERE Vouchers.VouchersID = " & vouchersID.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The number of a voucher's inventory lines rated at MRP.
    ''' </summary>
    Public Function MRPRATEQUERY(ByVal vouchersID As Integer) As String
        Return "SELECT COUNT(*) FROM InventoryAllocation WHERE VouchersID = " & vouchersID.ToString(Globalization.CultureInfo.InvariantCulture) & " AND MRPRate <> 0"
    End Function

End Module
