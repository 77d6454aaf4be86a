''' <summary>
''' Holds one voucher type's settings as public fields. LoadFromVouchersID and LoadFromVoucherTypeID
''' each get a reader from VoucherTypeDAO, by a voucher's ID or by the type's own ID, and hand it to
''' Load, which copies the first row's columns into the fields. Load closes and disposes that reader
''' on every path and turns any read or cast failure into a VoucherTypeException carrying the VT203
''' message. An instance can be reloaded, and a query with no row leaves the fields from before.
''' </summary>
Public Class VoucherTypeDetails
    Public PreventDuplicates As Boolean
    ''' <summary>Printing: quantities with decimals, zero amounts and quantities shown, the custom footer only on the last page.</summary>
    Public AllowDecimal As Boolean
    Public PrintZeroAmount As Boolean
    Public PrintZeroQty As Boolean
    Public ShowCustomFooterOnLastPage As Boolean
    Public NumberingType As BELMEVEL.eNumberingType
    Public Name As String
    Public Abbr As String
    Public ID As Integer
    Public Entry As String
    Public UseNarrationForEachEntry As Boolean
    Public ReservedName As String
    Public IsOptional As Boolean
    Public EffectiveDates As Boolean
    Public CommonNarration As Boolean
    Public Options As String
    Public PrintAfterSavingVoucher As Boolean
    Public AsMfgJrnl As Boolean
    Public UseForExciseTraderInvoice As Boolean
    Public VchPrintDeclaration As String
    Public VchPrintTitle As String
    Public IsPOS As Boolean
    Public PrinterName As String
    Public PromptBeforePrinting As Boolean
    Public POSSalesLedger As Integer
    Public POSTaxLedger As Integer
    Public POSRoundingLedger As Integer
    Public SalesGodownID As Integer
    Public SalesPriceLevelID As Integer
    Public RoundingType As Byte
    Public RoundingLimit As Double
    Public TemplateFileName As String
    Public UseForExciseManufacturing As Boolean
    Public NoOfCopiesForPrint As Integer
    Public UseForProcessJournal As Boolean
    Public UserAbbr As String
    Public StockGroupID As Integer
    Public StockCategoryID As Integer
    Public SelectionCriteria As String
    Public HideRateColumn As Boolean
    Public HideAdditionalCost As Boolean
    Public IsSystemDefined As Boolean

#Region " Read "

    Private Sub Load(ByVal reader As IDataReader)
        Try
            If reader.Read() Then
                ' Columns are read by name and cast with CType, which throws InvalidCastException
                ' on DBNull; the Catch turns that into VoucherTypeException, and fields assigned
                ' before the failing column keep their new values.
                ID = CType(reader("VoucherTypeID"), Integer)
                Abbr = CType(reader("Abbr"), String)
                Name = CType(reader("Name"), String)
                ' The stored number is cast straight to eNumberingType; a number with no matching
                ' member is kept as is, not rejected.
                NumberingType = CType(reader("NumberingType"), BELMEVEL.eNumberingType)
                PreventDuplicates = CType(reader("PreventDuplicates"), Boolean)
                Entry = CType(reader("EntryMode"), String)
                UseNarrationForEachEntry = CType(reader("UseNarrationForEachEntry"), Boolean)
                ReservedName = CType(reader("ReservedName"), String)
                IsOptional = CType(reader("IsOptional"), Boolean)
                EffectiveDates = CType(reader("EffectiveDates"), Boolean)
                CommonNarration = CType(reader("CommonNarration"), Boolean)
                Options = CType(reader("Options"), String)
                PrintAfterSavingVoucher = CType(reader("PrintAfterSavingVoucher"), Boolean)
                AsMfgJrnl = CType(reader("AsMfgJrnl"), Boolean)
                UseForExciseTraderInvoice = CType(reader("UseForExciseTraderInvoice"), Boolean)
                VchPrintDeclaration = CType(reader("VchPrintDeclaration"), String)
                VchPrintTitle = CType(reader("VchPrintTitle"), String)
                IsPOS = CType(reader("IsPOS"), Boolean)
                PrinterName = CType(reader("PrinterName"), String)
                PromptBeforePrinting = CType(reader("PromptBeforePrinting"), Boolean)
                POSSalesLedger = CType(reader("POSSalesLedger"), Integer)
                POSTaxLedger = CType(reader("POSTaxLedger"), Integer)
                POSRoundingLedger = CType(reader("POSRoundingLedger"), Integer)
                SalesGodownID = CType(reader("SalesGodownID"), Integer)
                SalesPriceLevelID = CType(reader("SalesPriceLevelID"), Integer)
                ' RoundingType is cast to Byte, so a stored value outside 0 to 255 fails with
                ' OverflowException and ends the load.
                RoundingType = CType(reader("RoundingType"), Byte)
                RoundingLimit = CType(reader("RoundingLimit"), Double)
                TemplateFileName = CType(reader("TemplateFileName"), String)
                UseForExciseManufacturing = CType(reader("UseForExciseManufacturing"), Boolean)
                ' The only column checked for DBNull: a null leaves NoOfCopiesForPrint at its
                ' previous value, zero on a fresh instance, instead of failing the load.
                If Not IsDBNull(reader("NoOfCopiesForPrint")) Then NoOfCopiesForPrint = CType(reader("NoOfCopiesForPrint"), Integer)
                UseForProcessJournal = CType(reader("UseForProcessJournal"), Boolean)
                UserAbbr = CType(reader("UserAbbr"), String)
                StockGroupID = CType(reader("StockGroupID"), Integer)
                StockCategoryID = CType(reader("StockCategoryID"), Integer)
                SelectionCriteria = CType(reader("SelectionCriteria"), String)
                HideRateColumn = CType(reader("HideRateColumn"), Boolean)
                HideAdditionalCost = CType(reader("HideAdditionalCost"), Boolean)
                IsSystemDefined = CType(reader("IsSystemDefined"), Boolean)
            End If
        Catch ex As Exception
            ' The caught exception is passed along with the VT203 message, so the cause is not
            ' lost.
            Throw New VoucherTypeException("VT203: Voucher type load failed", ex)
        Finally
            ' Load owns the reader it is given: closing it here covers success, an empty result
            ' and failure alike.
            reader.Close()
            reader.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Both loaders run the DAO query first and give its reader straight to Load, so a caller never
    ''' has to close it.
    ''' </summary>
    Public Sub LoadFromVouchersID(ByVal vouchersID As Integer)
        Load(VoucherTypeDAO.GetVoucherTypeDetailsByVouchersID(vouchersID))
    End Sub
    Public Sub LoadFromVoucherTypeID(ByVal voucherTypeID As Integer)
        Load(VoucherTypeDAO.GetVoucherTypeDetailsByVoucherTypeID(voucherTypeID))
    End Sub

#End Region
End Class
