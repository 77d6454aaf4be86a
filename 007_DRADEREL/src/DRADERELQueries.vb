''' <summary>
''' The SQL the entity collections save their lines with. The constants are SqlBatch.Format
''' templates: @pN takes the line's Nth value as a parameter, one INSERT per line. The functions give the
''' SQL of the voucher-level look-ups for a voucher ID.
''' </summary>
Public Module DRADERELQueries

    ''' <summary>@p0 VouchersID, @p1 ID, @p2 LedgerID, @p3 Amount, @p4 IsNormalCalculationSet, @p5 DeemedPositive (debit).</summary>
    Public Const ACCTALLOC As String = "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount, IsNormalCalculationSet, DeemedPositive) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)"

    ''' <summary>@p0 VouchersID, @p1 address line, @p2 index.</summary>
    Public Const VOUCHERADDRESS As String = "INSERT INTO VoucherAddress (VouchersID, Address, [Index]) VALUES (@p0, @p1, @p2)"

    ''' <summary>@p0 VouchersID, @p1 bill name, @p2 bill type, @p3 credit period, @p5 amount, @p6 bill date, @p7 forex amount, @p8 LedgerID (the entry's ledger).</summary>
    Public Const BILLALLOC As String = "INSERT INTO BillAllocations (VouchersID, Name, BillType, BillCreditPeriod, Amount, BillDate, ForexAmount, LedgerID) VALUES (@p0, @p1, @p2, @p3, @p5, @p6, @p7, @p8)"

    ''' <summary>@p0 VouchersID, @p1 bill name, @p2 bill type, @p3 credit period, @p4 amount, @p5 LedgerID (the entry's ledger).</summary>
    Public Const BILLTAXALLOC As String = "INSERT INTO TaxBillAllocations (VouchersID, Name, BillType, CreditPeriod, Amount, LedgerID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)"

    ''' <summary>@p0 VouchersID, @p1 address line, @p2 index.</summary>
    Public Const BUYERADDRESS As String = "INSERT INTO VoucherBuyerAddress (VouchersID, Address, [Index]) VALUES (@p0, @p1, @p2)"

    ''' <summary>@p0 VouchersID, @p1 category, @p2 description, @p3 TrackNegative, @p4 CurrencyID, @p5 ConversionRate, @p6 IsNormalCalculationsSet, @p7 LedgerID (the entry's ledger), @p8 CategoryID.</summary>
    Public Const VOUCHERCATEGORY As String = "INSERT INTO CategoryAllocations (VouchersID, Category, Description, TrackNegative, CurrencyID, ConversionRate, IsNormalCalculationsSet, LedgerID, CategoryID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)"

    ''' <summary>@p0 CategoryID, @p1 VouchersID, @p2 ID, @p3 Amount, @p4 CurrencyID, @p5 ConversionRate, @p6 DeemedPositive, @p7 IsNormalCalculationsSet, @p8 LedgerID (the entry's ledger), @p9 cost centre name.</summary>
    Public Const CCALLOC As String = "INSERT INTO CostCentreAllocation (CategoryID, VouchersID, ID, Amount, CurrencyID, ConversionRate, DeemedPositive, IsNormalCalculationsSet, LedgerID, Name) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)"

    ''' <summary>@p0 InventoryID, @p1 from date, @p2 to date, @p3 description, @p4 code.</summary>
    Public Const EXCISEALLOC As String = "INSERT INTO ExciseAllocations (InventoryID, FromDate, ToDate, Description, Code) VALUES (@p0, @p1, @p2, @p3, @p4);"

    ''' <summary>@p0 LedgerID, @p1 VouchersID, @p2 ID, @p3 bill type, @p4 name, @p5 amount.</summary>
    Public Const INTERESTCOLLECTION As String = "INSERT INTO InterestCollections (LedgerID, VouchersID, ID, BillType, Name, Amount) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)"

    ''' <summary>An item line of a voucher without ledgers (stock, physical stock, manufacturing journal): @p0 VouchersID, @p1 ID, @p2 StockItemsID, @p3 Quantity, @p4 Rate, @p5 Amount, @p6 IsDeemedPositive (inward).</summary>
    Public Const STOCKLINE As String = "INSERT INTO InventoryAllocation (VouchersID, LedgerID, ID, StockItemsID, Quantity, Rate, Amount, IsDeemedPositive) VALUES (@p0, 0, @p1, @p2, @p3, @p4, @p5, @p6)"

    ''' <summary>@p0 LedgerID, @p1 VouchersID, @p2 ID, @p3 ReferenceID, @p4 Amount, @p5 batch lines, @p6 accounting lines, @p7 VAT classification, @p8 ReferenceAllocation, @p9 AdditionalCost, @p10 StockItemsID, @p11 Quantity, @p12 Rate.</summary>
    Public Const INVENTORYALLOC As String = "INSERT INTO InventoryAllocation (LedgerID, VouchersID, ID, ReferenceID, Amount, BatchAllocationsCount, AccountingAllocationsCount, VatClassification, ReferenceAllocation, AdditionalCost, StockItemsID, Quantity, Rate, Discount) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)"

    ''' <summary>@p0 VouchersID, @p1 LedgerID (the entry's ledger), @p2 InventoryID (the item line's ID), @p3 batch, @p4 godown, @p5 Quantity, @p6 Rate, @p7 Amount.</summary>
    Public Const BATCHALLOC As String = "INSERT INTO BatchAllocations (VouchersID, LedgerID, InventoryID, BatchName, GodownName, Quantity, Rate, Amount) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)"

    ''' <summary>@p0 VouchersID, @p1 delivery note, @p2 index.</summary>
    Public Const INVOICEDELNOTES As String = "INSERT INTO InvoiceDelNotes (VouchersID, ShipDeliveryNote, [Index]) VALUES (@p0, @p1, @p2)"

    ''' <summary>@p0 VouchersID, @p1 ID, @p2 purchase order number, @p3 index.</summary>
    Public Const INVOICEORDERLISTS As String = "INSERT INTO InvoiceOrderList (VouchersID, ID, PurchaseOrderNo, [Index]) VALUES (@p0, @p1, @p2, @p3)"

    ''' <summary>@p0 VouchersID, @p1 ID, @p2 quotation number, @p3 index.</summary>
    Public Const INVOICEQUOTATIONLISTS As String = "INSERT INTO InvoiceQuotationList (VouchersID, ID, QuotationNo, [Index]) VALUES (@p0, @p1, @p2, @p3)"

    ''' <summary>@p0 VouchersID, @p1 order terms, @p2 index.</summary>
    Public Const ORDERTERMS As String = "INSERT INTO VouchersOrdTerms (VouchersID, OrderTerms, [Index]) VALUES (@p0, @p1, @p2)"

    ''' <summary>@p0 ID, @p1 serial number, @p2 index, @p3 VouchersID: under the voucher's batch line saved last.</summary>
    Public Const SERIALNUMBER As String = "INSERT INTO BatchSerialNumbers (ID, Name, [Index], BatchAllocationsID) SELECT @p0, @p1, @p2, MAX(BatchAllocationsID) FROM BatchAllocations WHERE VouchersID = @p3"

    ''' <summary>@p0 the user's description.</summary>
    Public Const USERDESCRIPTION As String = "INSERT INTO UserDescriptions (UserDescription) VALUES (@p0)"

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
