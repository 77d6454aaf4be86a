' The contract for a voucher type master: numbering, printing, narration, tax and excise switches,
' point-of-sale defaults and its place under a parent type. Its child rows are prefixes, suffixes,
' numbering restarts, classes and POS ledgers. Each kind is made by its own Create method and read
' through a matching view property. Several saved details are typed only as Object, so a caller
' must know the concrete type to use them.
Imports System
Public Interface IVoucherType
    Inherits IBaseMasterEntity
    ReadOnly Property RemoteID() As String
    Property HideRateColumn() As Boolean
    Property HideAdditionalCost() As Boolean
    Property SortPosition() As Integer
    Property Abbreviation() As String
    Property UserAbbreviation() As String
    Property PrintTitle() As String
    Property Declaration() As String
    ''' <summary>
    ''' How vouchers of this type are numbered, one of eNumberingType's values from 0 (None) to 3
    ''' (Continuous).
    ''' </summary>
    Property NumberingTypeID() As eNumberingType
    Property BeginningNumber() As Integer
    Property WidthOfNumber() As Integer
    Property AsMfgJrnl() As Boolean
    Property PrefillZero() As Boolean
    Property PreventDuplicates() As Boolean
    Property CommonNarration() As Boolean
    Property MultiNarration() As Boolean
    Property PrintAfterSave() As Boolean
    Property FormalReceipt() As Boolean
    Property EffectiveDates() As Boolean
    Property IsTaxInvoice() As Boolean
    Property UseForExciseTraderInvoice() As Boolean
    Property PromptBeforePrinting() As Boolean
    Property UseForExciseManufacturing() As Boolean
    ''' <summary>
    ''' Read-only, so this interface cannot mark or unmark a type as system-defined.
    ''' </summary>
    ReadOnly Property SystemDefined() As Boolean
    Property IsOptional() As Boolean
    Property UseForPOS() As Boolean
    Property SalesGodown() As IGodown
    Property SalesPriceLevel() As IPriceLevel
    Property PrinterName() As String
    Property PrintingTemplateFileName() As String
    Property NumberOfCopies() As Integer
    Property UseForProcessJournal() As Boolean
    ''' <summary>
    ''' Typed as IVoucherType itself, so a type's parent is another voucher type and parents can
    ''' chain.
    ''' </summary>
    Property ParentVoucherType() As IVoucherType
    Property VoucherTypeName() As String
    ReadOnly Property View() As IVoucherTypeView
    Sub SaveAs(ByVal newName As String)
    ''' <summary>
    ''' Each Create method returns a new child row of its kind. The rows already held are read
    ''' through the view property of the same kind below.
    ''' </summary>
    Function CreatePrefixRow() As IVoucherPrefix
    Function CreateSuffixRow() As IVoucherSuffix
    Function CreateRestartNoRow() As IVoucherRestartNumbering
    Function CreateClassRow() As IVoucherClass
    Function CreatePOSLedger() As IVoucherPOSLedger
    ReadOnly Property Prefix() As IVoucherPrefixView
    ReadOnly Property Suffix() As IVoucherSuffixView
    ReadOnly Property RestartNumbering() As IVoucherRestartNumberingView
    ReadOnly Property VoucherClass() As IVoucherClassView
    ReadOnly Property POSLedger() As IVoucherPOSLedgerView
    Property ClassList() As IVoucherClass
    Property StockGroup() As IStockGroup
    Property StockCategory() As IStockCategory
    Property SelectionCriteria() As String
    ''' <summary>The class, numbering and declaration lists saved with the type, and the POS settings (their own list objects).</summary>
    Property VoucherClassList() As Object
    Property NumberingDetails() As Object
    Property DeclarationDetails() As Object
    Property Settings_Setup() As Object
    Property PosMethod() As Object
    Property SalesMethod() As Object
    Property Vch_type() As Object
    Property LastUpdateDate() As Date
    ''' <summary>
    ''' A plain Integer, not one of the enums declared for voucher settings.
    ''' </summary>
    Property TypeOfVoucher() As Integer
    ''' <summary>The voucher type's ID as the save gives it back.</summary>
    Property ItemId() As Integer
    ''' <summary>Same as NumberOfCopies, PrinterName and Abbreviation.</summary>
    Property CopiesCount() As Integer
    Property Printer() As String
    Property ShortTitle() As String
End Interface
