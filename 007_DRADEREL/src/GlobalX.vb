Imports BELMEVELFunctions.VchMain
Imports BELMEVEL
Imports System.Data.SqlClient
Imports Extension.Main
Imports BELMEVELFunctions.AddressBook
Imports System.Runtime.InteropServices
''' <summary>
''' Module fields are shared by the whole add-in. The currency, amount and date fields below hold
''' one voucher's working values at a time, so set them before each use.
''' </summary>
Public Module GlobalX
    ''' <summary>
    ''' Windows system-default locale ID (0x800), passed as Locale to GetLocaleInfo and
    ''' SetLocaleInfo.
    ''' </summary>
    Private Const LOCALE_SYSTEM_DEFAULT As Short = &H800S
    '================================================================ 
    '  Name: What is my current Date Format. This variable contains the Current Date Format
    Public sCurrentDateFormat As String 'e.g  1/1/1999
    'Global variables declarations are done here as public and can accessed through out the project
    'This constant is used for the XmlDateFormat
    Public Const XmlDateFormat As String = "yyyyMMdd"
    ''' <summary>
    ''' Sentinel record ID; compare against this constant rather than the literal.
    ''' </summary>
    Public Const iConstErrorRecordID As Integer = -999
    ''' <summary>
    ''' Double-quote character, for building quoted text without escaping.
    ''' </summary>
    Public Const QUOTE As Char = Chr(34)
    'Const string V_ITEM is used to store the value "I" for variable V_ITEM
    Public Const V_ITEM As String = "I"
    ''' <summary>
    ''' The ANSI (A) entry point marshals strings through the current code page. LpLCData is written
    ''' back as a buffer, so pass a string at least cchData characters long. The return value is the
    ''' character count written, or 0 on failure.
    ''' </summary>
    Public Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal LpLCData As String, ByVal cchData As Integer) As Integer
    ''' <summary>
    ''' Changes the locale setting for the current user, not just this process, so other programs
    ''' see it too.
    ''' </summary>
    Public Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal LpLCData As String) As Integer
    '====================
    ''This variable is used to determine Whether we are in AddMode or in Editmode
    Public IsAddMode As Boolean

    'This variable is used to store the name of the class calling this function
    Public vClassName As String
    ' This variable is used to store the index of the collection object
    Public lIndex As Integer
    ' This variable is used to store the name of the Base TagName to read data from case
    Public basetagName As String

    'Optional Fields
    'Variable to store the Currency1
    Public Currency1 As Integer
    'Variable to store the Currency2
    Public Currency2 As Integer
    'Variable to store the Amount1 in Currency1
    Public AmtCurrency1 As Decimal
    'Variable to store the Amount2 in Currency2
    Public AmtCurrency2 As Decimal
    'Variable to store the Conversion Ratio
    Public ConvRatio As Decimal
    'Variable to know whether its Gain Or Loss
    Public IsGainOrLoss As Boolean
    'Variable to store the VoucherDate
    Public sVoucherDate As Date
    '********************************************************
    'Purpose: Variable to hold the Sequence No for the Packing
    '********************************************************
    Public gSequenceNo As Decimal

    ''' <summary>
    ''' Neither dictionary has an initializer, so each is Nothing until assigned. Add throws on a
    ''' duplicate key, and reading a missing key throws.
    ''' </summary>
    Friend mHtMastersNotExist As Dictionary(Of String, String)
    Friend htParentIDs As Dictionary(Of String, Integer)
    ''' <summary>
    ''' As a Const it is fixed at compile time, so switching it requires a rebuild.
    ''' </summary>
    Friend Const EnableExciseManufacturing As Boolean = True
#Region " RATE PARSER BUGFIX   04.08.05"
    ''' <summary>
    ''' ConversionRate is a Structure passed ByRef, so the parsed rate reaches the caller; ByVal
    ''' would only fill a copy.
    ''' </summary>
    Public Sub GetAmountFromString(ByVal sAmount As String, ByRef tempConversionRate As Structures.ConversionRate)
    End Sub

#End Region


#Region "Date Format Revised 4.0"
    'This Function sets the Date format to Orgsettings from Control panel Setting 
    Friend Sub SetDateFormat(ByVal bNewFormat As Boolean)
    End Sub
#End Region


#Region " New Term Sales 24.08.06"
    Friend Sub RemoveAllUsersHoldingRightsToModifyVoucher(ByVal VouchersID As Integer)
    End Sub

#End Region

#Region " ResetData Values 28.11.06"
    ''' <summary>
    ''' VouchersID defaults to 0 when omitted. Both the current and the previous voucher date are
    ''' required.
    ''' </summary>
    Friend Sub ResetData(ByVal Guid As String, ByVal RemoteID As String, ByVal VoucherTypeID As Integer, ByVal CustomObjects As CustomObjectDictionary, _
     ByVal VoucherDate As Date, ByVal PreviousVoucherDate As Date, Optional ByVal VouchersID As Integer = 0)
    End Sub
    ''' <summary>
    ''' All three parameters are ByRef, so the caller sees each one changed. Pass variables: an
    ''' expression passed ByRef only updates a temporary.
    ''' </summary>
    Private Sub SplitFinal(ByRef sData As String, ByRef CurrID As Integer, ByRef dAmount As Decimal)
    End Sub
#End Region

#Region " Save Barcode in Span "
    ''' <summary>
    ''' Empty strings and AttributesID 0 are the defaults when those values are not given.
    ''' </summary>
    Friend Sub SaveBarcode(ByVal VouchersID As Integer, ByVal BA As BatchAllocation, ByVal ItemName As String, ByVal StockItemID As Integer, ByVal BatchID As Integer, _
     Optional ByVal SerialNo As String = "", Optional ByVal AttributeValues As String = "", Optional ByVal AttributesID As Integer = 0)
    End Sub

    ''' <summary>
    ''' Takes the batch, item and attribute values but no voucher, stock item or batch IDs, and
    ''' returns a String.
    ''' </summary>
    Friend Function SaveBarcodeInSQL(ByVal BA As BatchAllocation, ByVal ItemName As String, Optional ByVal SerialNo As String = "", Optional ByVal AttributeValues As String = "") As String

    End Function
#End Region

    Friend Sub UpdateCommissionBookedAmount(ByVal GUID As String)

    End Sub
    Friend Function UpdateCommissionBookedAmountInSQL(ByVal GUID As String) As String

    End Function


#Region "Duplicate RG23AII and RG23CII"

    Public Function IsDuplicateRG23AIINo(ByVal RG23AIINo As Integer, ByVal VouchersID As Integer) As Boolean

    End Function

    Public Function IsDuplicateRG23CIINo(ByVal RG23CIINo As Integer, ByVal VouchersID As Integer) As Boolean

    End Function

    Friend Function IsDuplicatePLASRNo(ByVal PLASRNo As Integer, ByVal VouchersID As Integer) As Boolean

    End Function
    Friend Function IsDuplicateTR6ChallanNo(ByVal TR6No As Integer, ByVal VouchersID As Integer) As Boolean

    End Function

#End Region

#Region "Bracket in Serial No"
    Public Function InsertChar(ByVal sString As String) As String

    End Function

#End Region

#Region "EV 2007 functions "

#Region "Evaluate Function in Erecieve"
    ''' <summary>
    ''' Any prefixes used in query can resolve only through nsmgr. The result is Object because an
    ''' XPath expression may yield a node set, string, number or boolean.
    ''' </summary>
    Public Function Evaluate(ByVal query As String, ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Object

    End Function
#End Region

#Region "GetString Function in Erceive"
    ''' <summary>
    ''' Takes Object so it can accept Evaluate's result directly.
    ''' </summary>
    Public Function GetString(ByVal obj As Object) As String

    End Function
#End Region


#End Region

#Region "Validation GEM-24"
    Friend Function amtBillAllocations(ByVal bAllocation As BillAllocations) As Decimal
    End Function
    Friend Function amtBatchAllocation(ByVal batchAllocation As BatchAllocations) As Decimal
    End Function
    Friend Function amtInventoryAllocations(ByVal invAllocation As InventoryAllocations) As Decimal
    End Function
    Friend Function amtAccAllocations(ByVal accAllocation As AccountingAllocations) As Decimal
    End Function
    Friend Function amtAdditionalDetails(ByVal addDetails As AdditionalDetails) As Decimal
    End Function
    Friend Function amtTaxBillAllocations(ByVal taxBill As TaxBillAllocations) As Decimal
    End Function
#End Region

    'Added for Validation GEM-8
#Region "Functions to call for Voucher with Amounts to the related Tags in Voucher"

    Friend Function GetAmountString(ByVal Amt As Decimal) As String
    End Function
#End Region


#Region "Property validation Warning Dialogs"

    Friend Function ValidateStringPropertyWithException(ByVal value As String, ByVal length As Integer) As String
    End Function
    Friend Function ValidateStringProperty(ByVal value As String, ByVal length As Integer) As String
    End Function
    Friend Function ValidateDateProperty(ByVal value As Date) As Date
    End Function
    Friend Function ValidateIntegerProperty(ByVal value As Integer) As Integer
    End Function
    Friend Function ValidateDecimalProperty(ByVal value As Decimal) As Decimal
    End Function


#End Region 'Property validation GEM-13

    Friend Function getDefaultValue(ByVal Value As Integer) As Integer
    End Function

#Region "Function Check whether Current voucher has error or not"
    ''' <summary>
    ''' Returns a String, not a Boolean.
    ''' </summary>
    Friend Function IsErrorExists() As String

    End Function
#End Region


#Region "CanCurrentUserModifyVoucher"
    Friend Function CanCurrentUserModifyVoucher(ByVal VouchersID As Integer) As Boolean
    End Function

#End Region


#Region "IsValidPartyLedger"
    Friend Function IsValidPartyLedger(ByVal vendorName As String) As Boolean

    End Function
    Friend Function IsValidSalesLedger(ByVal ledger As String) As Boolean

    End Function
    Friend Function IsValidTaxClassification(ByVal taxClassification As eTaxClassification) As Boolean

    End Function
#End Region

#Region "Convert Boolean to String"
    Friend Function Bool2Str(ByVal value As Boolean) As String
    End Function
#End Region

    Public Function GetCurrencyDecimalPlaces(ByVal iCurrencyID As Integer) As Integer

    End Function

    ''' <summary>
    ''' CallingObject is optional and defaults to Nothing.
    ''' </summary>
    Public Function GetCurrencyID(ByVal ParentVoucher As Voucher, Optional ByVal CallingObject As Object = Nothing) As Integer

    End Function


#Region "Function Returns CutOff Date from dictionary CutOffDate"

    Friend Function FormatAmount(ByVal value As Decimal) As String

    End Function

    'Purpose :This function checks whether the Currency Suffix is Given
    'Inputs  :
    'Output  :Returns the True or False
    Private Function IsCurrencySuffix() As Boolean

    End Function


#Region "Function to check weather the Guid of the defaults table matches with the Current Guid "
    Private Function CheckGUIDForTheCurrentUser() As Boolean


    End Function
#End Region

#Region "Function to check whether the Voucher is beyond loginciburdate"
    ''' <summary>
    ''' ReturnCutoffDate is Private, so the cut-off date is reachable from outside only through this
    ''' check.
    ''' </summary>
    Public Function CheckCutoffDate(ByVal VoucherDate As Date) As Boolean

    End Function
#End Region



    '//// to get the cut off date from Settings Category and CutOffDate column
    Private Function ReturnCutoffDate() As Date


    End Function
#End Region

#Region "Function to get the Party Ledger on the basis of Ledgerattribute"
    ''' <summary>
    ''' ByRef lets the callee replace the caller's voucher reference, not just change its members.
    ''' </summary>
    Friend Sub GetPartyLedgerForVoucher(ByRef v As GeneralVoucher)
    End Sub
    Friend Sub GetPartyLedgerForInvoice(ByRef v As InvoiceVoucher)
    End Sub
    ''' <summary>
    ''' PartyLedgerID and PartyLedgerName are ByRef outputs; the caller reads them after the call.
    ''' </summary>
    Private Sub GetSundryDrCrLedgerForJV(ByVal AAL As AccountingAllocations, ByRef PartyLedgerID As Integer, ByRef PartyLedgerName As String)
    End Sub
    Friend Sub UpdateDrCrClosingBalanceOfGeneralVoucher(ByVal v As IGeneralVoucher)
    End Sub
    Friend Sub UpdateDrCrClosingBalanceOfInvoiceVoucher(ByVal v As IInvoiceVoucher)
    End Sub

    'This function is used to create the MSSQL command for the UpdateDrCrClosingBalance
    'methods so that multiple calls to the sql server can be avoided.
    Friend Function UpdateDrCrClosingBalanceOfGeneralVoucherInSQL(ByVal v As IGeneralVoucher) As String

    End Function

    'This function is used to created the MSSQL command objects of the UpdateDrCrClosingBalanceInSQL
    'methods so ae to avoiod multiple calls to the sql server
    Friend Function UpdateDrCrClosingBalanceOfInvoiceVoucherInSQL(ByVal v As IInvoiceVoucher) As String

    End Function

    ''' <summary>
    ''' Has an InSQL twin taking the same Amt, LedgerID and IsDeemedPositive.
    ''' </summary>
    Private Sub UpdateDrCrClosingBalance(ByVal Amt As Decimal, ByVal LedgerID As Integer, ByVal IsDeemedPositive As Boolean)
    End Sub

    Private Function UpdateDrCrClosingBalanceInSQL(ByVal Amt As Decimal, ByVal LedgerID As Integer, ByVal IsDeemedPositive As Boolean) As String

    End Function

    Friend Sub UpdateLedgerValuationDetails(ByVal LedgerID As Integer)
    End Sub


    Friend Function UpdateLedgerValuationDetailsInSQL(ByVal LedgerID As Integer) As String

    End Function

    ''' <summary>
    ''' Works over the range StartDate to EndDate for one ledger; UpdateInSQL takes the same three
    ''' values.
    ''' </summary>
    Private Sub Update(ByVal StartDate As Date, ByVal EndDate As Date, ByVal LedgerID As Integer)
    End Sub
    Private Function UpdateInSQL(ByVal StartDate As Date, ByVal EndDate As Date, ByVal LedgerID As Integer) As String

    End Function


#End Region

End Module
